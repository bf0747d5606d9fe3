' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid), built on System.Windows.Forms.
' The grid control: it shows its MainView's rows on a hosted DataGridView in virtual mode (group rows,
' group footers, the auto-filter row and the new-item row included), with the view caption, group panel,
' band headers and summary footer around it, and passes what the user does on to the view's events.

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Private ReadOnly _grid As HostGrid
        Private ReadOnly _caption As Label
        Private ReadOnly _groupPanel As Label
        Private ReadOnly _bandPanel As Panel
        Private ReadOnly _footer As Panel
        Private _cols As New List(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
        Private _columnSignature As String = ""
        Private _refreshPosted As Boolean
        Private _syncing As Boolean
        Private _initCount As Integer
        Private ReadOnly _pending As New Dictionary(Of String, Object)

        ' A DataGridView that paints without flicker.
        Private Class HostGrid
            Inherits DataGridView
            Public Sub New()
                DoubleBuffered = True
            End Sub
        End Class

        Public Sub New()
            _grid = New HostGrid() With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                .AllowUserToResizeRows = False, .AutoGenerateColumns = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                .MultiSelect = False, .RowHeadersWidth = 24, .BackgroundColor = SystemColors.Window, .BorderStyle = Global.System.Windows.Forms.BorderStyle.None,
                .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2, .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing,
                .ColumnHeadersHeight = 22}
            _grid.RowTemplate.Height = 20
            _caption = New Label() With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleCenter, .Visible = False, .BackColor = SystemColors.Control}
            _groupPanel = New Label() With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft, .ForeColor = SystemColors.GrayText, .Visible = False, .BackColor = SystemColors.ControlLight}
            _bandPanel = New Panel() With {.Dock = DockStyle.Top, .Height = 20, .Visible = False}
            _footer = New Panel() With {.Dock = DockStyle.Bottom, .Height = 20, .Visible = False, .BackColor = SystemColors.Control}
            Controls.Add(_grid)
            Controls.Add(_bandPanel)
            Controls.Add(_groupPanel)
            Controls.Add(_caption)
            Controls.Add(_footer)
            _grid.BringToFront()
            AddHandler _bandPanel.Paint, AddressOf PaintBands
            AddHandler _footer.Paint, AddressOf PaintFooter
            AddHandler _grid.CellValueNeeded, AddressOf OnCellValueNeeded
            AddHandler _grid.CellValuePushed, AddressOf OnCellValuePushed
            AddHandler _grid.CellFormatting, AddressOf OnCellFormatting
            AddHandler _grid.CellPainting, AddressOf OnCellPainting
            AddHandler _grid.RowPostPaint, AddressOf OnRowPostPaint
            AddHandler _grid.CurrentCellChanged, AddressOf OnCurrentCellChanged
            AddHandler _grid.SelectionChanged, AddressOf OnGridSelectionChanged
            AddHandler _grid.CellMouseDown, AddressOf OnCellMouseDown
            AddHandler _grid.CellMouseClick, AddressOf OnCellMouseClick
            AddHandler _grid.CellMouseDoubleClick, AddressOf OnCellMouseDoubleClick
            AddHandler _grid.ColumnHeaderMouseClick, AddressOf OnColumnHeaderMouseClick
            AddHandler _grid.CellBeginEdit, AddressOf OnCellBeginEdit
            AddHandler _grid.CellEndEdit, AddressOf OnCellEndEdit
            AddHandler _grid.EditingControlShowing, AddressOf OnEditingControlShowing
            AddHandler _grid.CellValidating, AddressOf OnCellValidating
            AddHandler _grid.RowValidating, AddressOf OnRowValidating
            AddHandler _grid.CurrentCellDirtyStateChanged, AddressOf OnDirtyStateChanged
            AddHandler _grid.ColumnWidthChanged, AddressOf OnColumnWidthChanged
            AddHandler _grid.ColumnDisplayIndexChanged, AddressOf OnColumnDisplayIndexChanged
            AddHandler _grid.Scroll, Sub(s, e)
                                         CloseInPlaceEditor(True)
                                         RepaintPanels()
                                     End Sub
            AddHandler _grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler _grid.Paint, AddressOf OnGridPaint
            AddHandler _grid.CellErrorTextNeeded, AddressOf OnCellErrorTextNeeded
            AddHandler _grid.RowErrorTextNeeded, AddressOf OnRowErrorTextNeeded
            AddHandler _grid.MouseDown, AddressOf OnGridMouseDown
            AddHandler _grid.MouseMove, AddressOf OnGridMouseMove
            AddHandler _grid.MouseUp, Sub(s, e) OnMouseUp(ToControl(e))
            AddHandler _grid.Click, AddressOf OnGridClick
            AddHandler _grid.DoubleClick, AddressOf OnGridDoubleClick
            AddHandler _grid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _grid.DragEnter, Sub(s, e) OnDragEnter(e)
            AddHandler _grid.DragOver, Sub(s, e) OnDragOver(e)
            AddHandler _grid.DragDrop, Sub(s, e) OnDragDrop(e)
            AddHandler _grid.DragLeave, Sub(s, e) OnDragLeave(e)
        End Sub

        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
            _initCount += 1
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 AndAlso View IsNot Nothing Then View.InvalidateData()
        End Sub

        Private _dataMember As String = ""
        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(ByVal value As String)
                _dataMember = If(value, "")
                If View IsNot Nothing Then View.InvalidateData()
            End Set
        End Property

        Private _dataSource As Object
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                If View IsNot Nothing Then View.InvalidateData()
            End Set
        End Property

        Public ReadOnly Property EmbeddedNavigator As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigator()
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()

        Private _mainView As Global.DevExpress.XtraGrid.Views.Base.BaseView
        Public Property MainView As Global.DevExpress.XtraGrid.Views.Base.BaseView
            Get
                Return _mainView
            End Get
            Set(ByVal value As Global.DevExpress.XtraGrid.Views.Base.BaseView)
                _mainView = value
                _columnSignature = ""
                Dim cv = TryCast(value, Global.DevExpress.XtraGrid.Views.Base.ColumnView)
                If cv IsNot Nothing Then
                    If cv.GridControl IsNot Me Then cv.GridControl = Me Else cv.InvalidateData()
                End If
            End Set
        End Property

        Public Property MenuManager As Object
        Public ReadOnly Property RepositoryItems As New Global.DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        ''' <summary>
        ''' UseEmbeddedNavigator is only stored in this stub and nothing here reads it, so no
        ''' navigator bar ever appears, whereas the real GridControl shows a data navigator along
        ''' its bottom edge when this is True.
        ''' </summary>
        Public Property UseEmbeddedNavigator As Boolean
        Public ReadOnly Property ViewCollection As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Views.Base.BaseView)

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(ByVal value As Boolean)
                MyBase.AllowDrop = value
                _grid.AllowDrop = value
            End Set
        End Property

        Friend ReadOnly Property View As Global.DevExpress.XtraGrid.Views.Base.ColumnView
            Get
                Dim v = TryCast(_mainView, Global.DevExpress.XtraGrid.Views.Base.ColumnView)
                If v IsNot Nothing AndAlso v.GridControl Is Me Then Return v
                Return Nothing
            End Get
        End Property

        ' Reads the rows now, as the real grid does when it is first shown.
        Public Sub ForceInitialize()
            If View IsNot Nothing Then View.EnsureData()
            RefreshNow()
        End Sub

#Region "Refresh"

        Friend Sub ScheduleRefresh(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView)
            If view IsNot Me.View OrElse _initCount > 0 Then Return
            If Not IsHandleCreated Then Return
            If _refreshPosted Then Return
            _refreshPosted = True
            BeginInvoke(New MethodInvoker(AddressOf RefreshNow))
        End Sub

        Friend Sub RepaintView(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView)
            If view Is Me.View AndAlso IsHandleCreated Then
                _grid.Invalidate()
                RepaintPanels()
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            _refreshPosted = True
            BeginInvoke(New MethodInvoker(AddressOf RefreshNow))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso View IsNot Nothing Then View.ReleaseSource()
            If disposing AndAlso _filterTimer IsNot Nothing Then _filterTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            ' The CurrencyManager comes from the form's BindingContext, known once the grid is placed.
            If View IsNot Nothing Then View.InvalidateData()
        End Sub

        Private Sub RefreshNow()
            _refreshPosted = False
            Dim v = View
            If IsDisposed Then Return
            CloseInPlaceEditor(True)
            ' Text being typed in the auto-filter row stays in its editor while the rows change.
            Dim keepFilterEdit = EditingFilterRow()
            _syncing = True
            Try
                If v Is Nothing Then
                    _grid.Rows.Clear()
                    _grid.Columns.Clear()
                    _cols.Clear()
                    _columnSignature = ""
                    Return
                End If
                v.EnsureData()
                If OptionsSignature(v) <> _optionsSignature Then
                    _optionsSignature = OptionsSignature(v)
                    _columnSignature = ""
                    v.BuildDisplayRows()
                End If
                Dim cols = v.VisibleColumnsInOrder()
                Dim sig = String.Join("|", cols.Select(Function(c) c.GetHashCode() & ":" & c.Caption & ":" & c.Width & ":" & If(c.ColumnEdit Is Nothing, "", c.ColumnEdit.GetType().Name) & ":" & v.CanEditColumn(c))) &
                    "#" & v.OptionsView.ColumnAutoWidth
                If sig <> _columnSignature Then keepFilterEdit = False
                If _grid.IsCurrentCellInEditMode AndAlso Not keepFilterEdit Then _grid.CancelEdit()
                Dim top = If(_grid.RowCount > 0, _grid.FirstDisplayedScrollingRowIndex, -1)
                If keepFilterEdit Then _grid.Invalidate() Else _grid.Rows.Clear()
                If sig <> _columnSignature Then
                    _columnSignature = sig
                    _grid.Columns.Clear()
                    _cols = cols
                    For Each c In cols
                        _grid.Columns.Add(MakeColumn(v, c))
                    Next
                End If
                Dim gv = TryCast(v, Global.DevExpress.XtraGrid.Views.Grid.GridView)
                _grid.ColumnHeadersVisible = v.OptionsView.ShowColumnHeaders
                _grid.RowHeadersVisible = v.OptionsView.ShowIndicator
                _grid.MultiSelect = v.OptionsSelection.MultiSelect
                _grid.AllowUserToOrderColumns = gv Is Nothing OrElse gv.OptionsCustomization.AllowColumnMoving
                _grid.AllowUserToResizeColumns = gv Is Nothing OrElse gv.OptionsCustomization.AllowColumnResizing
                For i = 0 To _cols.Count - 1
                    Dim shownCol = _cols(i)
                    Dim si = v.SortInfo.FirstOrDefault(Function(s) s IsNot Nothing AndAlso s.Column Is shownCol)
                    _grid.Columns(i).HeaderCell.SortGlyphDirection = If(si Is Nothing OrElse si.SortOrder = Global.DevExpress.Data.ColumnSortOrder.None, SortOrder.None,
                        If(si.SortOrder = Global.DevExpress.Data.ColumnSortOrder.Descending, SortOrder.Descending, SortOrder.Ascending))
                Next
                If _grid.Columns.Count > 0 Then _grid.RowCount = v.DisplayRows.Count
                ' The rows scrolled to stay in view.
                If top > 0 AndAlso top < _grid.RowCount Then
                    Try
                        _grid.FirstDisplayedScrollingRowIndex = top
                    Catch ex As Exception
                    End Try
                End If
                ' Panels around the rows.
                _caption.Text = v.ViewCaption
                _caption.Visible = v.OptionsView.ShowViewCaption
                Dim groups = v.GroupColumns()
                ' The group panel here is a plain label that lists the grouping columns and has no
                ' drag handlers, so dropping a header on it groups nothing, unlike the real grid,
                ' whose group panel accepts dragged column headers and shows each grouped column
                ' as a button.
                _groupPanel.Visible = v.OptionsView.ShowGroupPanel AndAlso gv IsNot Nothing
                _groupPanel.Text = If(groups.Count = 0, "Drag a column header here to group by that column",
                    "Grouped by: " & String.Join(" > ", groups.Select(Function(c) If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption))))
                _bandPanel.Visible = TypeOf v Is Global.DevExpress.XtraGrid.Views.BandedGrid.BandedGridView AndAlso v.OptionsView.ShowColumnHeaders
                _footer.Visible = v.OptionsView.ShowFooter
            Finally
                _syncing = False
            End Try
            SyncFocus(v)
            SyncSelection(v)
            RepaintPanels()
        End Sub

        ' View options the grid was last laid out with; options set later are picked up at the next paint.
        Private _optionsSignature As String = ""

        Private Function OptionsSignature(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView) As String
            Dim o = v.OptionsView
            Return String.Join("|", o.ShowViewCaption, v.ViewCaption, o.ShowColumnHeaders, o.ShowIndicator, o.ShowAutoFilterRow, o.ShowFooter, o.ShowGroupPanel,
                               o.ColumnAutoWidth, o.ShowGroupedColumns, o.NewItemRowPosition, o.GroupFooterShowMode, v.OptionsSelection.MultiSelect, v.OptionsBehavior.Editable, v.OptionsBehavior.ReadOnly)
        End Function

        Private Sub OnGridPaint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim v = View
            If v IsNot Nothing AndAlso Not _refreshPosted AndAlso OptionsSignature(v) <> _optionsSignature Then
                v.BuildDisplayRows()
                ScheduleRefresh(v)
            End If
        End Sub

        Private Function MakeColumn(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal c As Global.DevExpress.XtraGrid.Columns.GridColumn) As DataGridViewColumn
            Dim dc As DataGridViewColumn
            Dim editName = If(c.ColumnEdit Is Nothing, "", c.ColumnEdit.GetType().Name)
            Dim t = v.GetColumnType(c)
            If editName.Contains("CheckEdit") OrElse (c.ColumnEdit Is Nothing AndAlso t Is GetType(Boolean)) Then
                dc = New DataGridViewCheckBoxColumn()
            ElseIf editName.Contains("PictureEdit") OrElse t Is GetType(Image) OrElse t Is GetType(Bitmap) Then
                dc = New DataGridViewImageColumn() With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
            Else
                dc = New DataGridViewTextBoxColumn()
            End If
            dc.Tag = c
            dc.Name = c.Name
            dc.HeaderText = If(c.OptionsColumn.ShowCaption, If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption), "")
            dc.SortMode = DataGridViewColumnSortMode.Programmatic
            dc.ReadOnly = Not v.CanEditColumn(c) AndAlso Not v.ShowAutoFilterRowCore
            If c.Width > 0 Then dc.Width = c.Width
            If v.OptionsView.ColumnAutoWidth AndAlso Not c.OptionsColumn.FixedWidth Then
                dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                dc.FillWeight = Math.Max(1, If(c.Width > 0, c.Width, 75))
            End If
            If c.MinWidth > 0 Then dc.MinimumWidth = Math.Min(c.MinWidth, 1000)
            ' Only columns fixed to the left are frozen, and only while every column already added
            ' is frozen too; a column fixed to the right scrolls with the rest here, whereas the
            ' real grid keeps right-fixed columns pinned to its right edge.
            dc.Frozen = c.Fixed = Global.DevExpress.XtraGrid.Columns.FixedStyle.Left AndAlso _grid.Columns.Cast(Of DataGridViewColumn).All(Function(x) x.Frozen)
            dc.ToolTipText = c.ToolTip
            If c.AppearanceHeader.Options.UseTextOptions Then dc.HeaderCell.Style.Alignment = ToAlignment(c.AppearanceHeader.TextOptions.HAlignment, DataGridViewContentAlignment.MiddleLeft)
            Return dc
        End Function

        Private Shared Function ToAlignment(ByVal h As Global.DevExpress.Utils.HorzAlignment, ByVal fallback As DataGridViewContentAlignment) As DataGridViewContentAlignment
            Select Case h.ToString()
                Case "Center" : Return DataGridViewContentAlignment.MiddleCenter
                Case "Far" : Return DataGridViewContentAlignment.MiddleRight
                Case "Near" : Return DataGridViewContentAlignment.MiddleLeft
            End Select
            Return fallback
        End Function

        Private Sub RepaintPanels()
            If _footer.Visible Then _footer.Invalidate()
            If _bandPanel.Visible Then _bandPanel.Invalidate()
        End Sub

        Private Function RowAt(ByVal index As Integer) As Global.DevExpress.XtraGrid.Views.Base.ColumnView.DisplayRow
            Dim v = View
            If v Is Nothing OrElse index < 0 OrElse index >= v.DisplayRows.Count Then Return Nothing
            Return v.DisplayRows(index)
        End Function

        Private Function ColAt(ByVal index As Integer) As Global.DevExpress.XtraGrid.Columns.GridColumn
            If index < 0 OrElse index >= _grid.Columns.Count Then Return Nothing
            Return TryCast(_grid.Columns(index).Tag, Global.DevExpress.XtraGrid.Columns.GridColumn)
        End Function

        Private Function DisplayIndexOf(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal rowHandle As Integer) As Integer
            For i = 0 To v.DisplayRows.Count - 1
                Dim r = v.DisplayRows(i)
                If r.Handle = rowHandle AndAlso r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.GroupFooter Then Return i
            Next
            Return -1
        End Function

        Friend Sub SyncFocus(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView)
            If v IsNot View OrElse Not IsHandleCreated OrElse _refreshPosted OrElse _syncing OrElse EditingFilterRow() Then Return
            If _grid.RowCount <> v.DisplayRows.Count OrElse _grid.Columns.Count = 0 Then Return
            Dim idx = DisplayIndexOf(v, v.FocusedRowHandle)
            If idx < 0 Then Return
            Dim colIdx = If(_grid.CurrentCell Is Nothing, 0, _grid.CurrentCell.ColumnIndex)
            Dim fc = _cols.IndexOf(v.FocusedColumn)
            If fc >= 0 Then colIdx = fc
            If Not _grid.Columns(colIdx).Visible Then Return
            If _grid.CurrentCell IsNot Nothing AndAlso _grid.CurrentCell.RowIndex = idx AndAlso _grid.CurrentCell.ColumnIndex = colIdx Then Return
            _syncing = True
            Try
                _grid.CurrentCell = _grid.Rows(idx).Cells(colIdx)
            Catch ex As Exception
            Finally
                _syncing = False
            End Try
        End Sub

        ' Puts the grid's current row back on the view's focused row once the current event is over.
        Friend Sub ScheduleSyncFocus(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView)
            If v Is View AndAlso IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() SyncFocus(v)))
        End Sub

        Friend Sub SyncSelection(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView)
            If v IsNot View OrElse Not IsHandleCreated OrElse Not v.OptionsSelection.MultiSelect OrElse _refreshPosted Then Return
            If _grid.RowCount <> v.DisplayRows.Count Then Return
            _syncing = True
            Try
                For i = 0 To v.DisplayRows.Count - 1
                    Dim want = v.IsSelectedForGrid(v.DisplayRows(i).Handle)
                    If _grid.Rows(i).Selected <> want Then _grid.Rows(i).Selected = want
                Next
            Finally
                _syncing = False
            End Try
        End Sub

        Friend Property TopRowIndex(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView) As Integer
            Get
                Dim r = RowAt(If(IsHandleCreated AndAlso _grid.RowCount > 0, _grid.FirstDisplayedScrollingRowIndex, -1))
                Return If(r Is Nothing, 0, r.Handle)
            End Get
            Set(ByVal value As Integer)
                Dim idx = DisplayIndexOf(v, value)
                If idx >= 0 AndAlso idx < _grid.RowCount Then
                    Try
                        _grid.FirstDisplayedScrollingRowIndex = idx
                    Catch ex As Exception
                    End Try
                End If
            End Set
        End Property

        Friend Function PostEditor(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView) As Boolean
            If v Is View AndAlso _editor IsNot Nothing Then Return CloseInPlaceEditor(True)
            If v Is View AndAlso _grid.IsCurrentCellInEditMode Then Return _grid.EndEdit()
            Return True
        End Function

#End Region

#Region "Cells"

        ' Text a repository item shows for a value: a lookup's display member, an image combo's
        ' description, a check edit's checked/unchecked text; Nothing when the item adds nothing.
        Friend Shared Function EditorDisplayText(ByVal item As Object, ByVal value As Object) As String
            If item Is Nothing Then Return Nothing
            Dim t = item.GetType()
            If t.Name.Contains("CheckEdit") Then
                Dim p = FindProperty(t, "ValueChecked")
                Dim checkedValue = If(p Is Nothing, Nothing, p.GetValue(item, Nothing))
                Dim isOn = If(checkedValue IsNot Nothing, CriteriaEvaluator.CompareValues(checkedValue, value) = 0, CriteriaEvaluator.ToBool(value))
                Return If(isOn, "Checked", "Unchecked")
            End If
            Dim m = t.GetMethod("GetDisplayText", New Type() {GetType(Object)})
            If m IsNot Nothing Then Return Convert.ToString(m.Invoke(item, New Object() {value}))
            Dim dsProp = FindProperty(t, "DataSource")
            Dim dmProp = FindProperty(t, "DisplayMember")
            Dim vmProp = FindProperty(t, "ValueMember")
            If dsProp IsNot Nothing AndAlso dmProp IsNot Nothing AndAlso vmProp IsNot Nothing Then
                Dim ds = dsProp.GetValue(item, Nothing)
                Dim dm = Convert.ToString(dmProp.GetValue(item, Nothing))
                Dim vm = Convert.ToString(vmProp.GetValue(item, Nothing))
                If ds Is Nothing OrElse String.IsNullOrEmpty(dm) Then Return Nothing
                Dim list = TryCast(Global.System.Windows.Forms.ListBindingHelper.GetList(ds, ""), IList)
                If list Is Nothing Then Return Nothing
                Dim props = Global.System.Windows.Forms.ListBindingHelper.GetListItemProperties(list)
                Dim dpd = props.Find(dm, True)
                Dim vpd = If(String.IsNullOrEmpty(vm), Nothing, props.Find(vm, True))
                If dpd Is Nothing Then Return Nothing
                For Each row In list
                    Dim rv = If(vpd Is Nothing, row, vpd.GetValue(row))
                    If CriteriaEvaluator.CompareValues(rv, value) = 0 Then Return Convert.ToString(dpd.GetValue(row))
                Next
                Return ""
            End If
            Dim itemsProp = FindProperty(t, "Items")
            If itemsProp IsNot Nothing Then
                Dim items = TryCast(itemsProp.GetValue(item, Nothing), IEnumerable)
                If items IsNot Nothing Then
                    For Each it In items
                        If it Is Nothing Then Continue For
                        Dim vp = FindProperty(it.GetType(), "Value")
                        Dim dp = FindProperty(it.GetType(), "Description")
                        If vp Is Nothing OrElse dp Is Nothing Then Return Nothing
                        If CriteriaEvaluator.CompareValues(vp.GetValue(it, Nothing), value) = 0 Then Return Convert.ToString(dp.GetValue(it, Nothing))
                    Next
                End If
            End If
            Return Nothing
        End Function

        ' A public property by name; where a derived item shadows it (Items of an image combo box),
        ' the most derived one.
        Private Shared Function FindProperty(ByVal t As Type, ByVal name As String) As Reflection.PropertyInfo
            Return t.GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).
                Where(Function(x) x.Name = name AndAlso x.GetIndexParameters().Length = 0).
                OrderByDescending(Function(x) Depth(x.DeclaringType)).FirstOrDefault()
        End Function

        Private Shared Function IsChecked(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            Dim checkedValue = ItemValue(col, "ValueChecked")
            If checkedValue IsNot Nothing Then Return CriteriaEvaluator.CompareValues(checkedValue, value) = 0
            Return CriteriaEvaluator.ToBool(value)
        End Function

        Private Shared Function ItemValue(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal name As String) As Object
            If col.ColumnEdit Is Nothing Then Return Nothing
            Dim p = FindProperty(col.ColumnEdit.GetType(), name)
            Return If(p Is Nothing, Nothing, p.GetValue(col.ColumnEdit, Nothing))
        End Function

        Private Sub OnCellValueNeeded(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            Dim col = ColAt(e.ColumnIndex)
            If v Is Nothing OrElse r Is Nothing OrElse col Is Nothing Then Return
            Dim isCheck = TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn
            Dim isImage = TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewImageColumn
            Select Case r.Kind
                Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Filter
                    Dim text As String = Nothing
                    v.AutoFilterText.TryGetValue(col, text)
                    e.Value = If(isCheck OrElse isImage, Nothing, text)
                Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Group
                    e.Value = Nothing
                Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.GroupFooter
                    e.Value = If(isCheck OrElse isImage, Nothing, v.GroupFooterText(r.Group, col))
                Case Else
                    If r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.NewItem AndAlso Not v.IsValidRowHandle(r.Handle) Then
                        e.Value = Nothing
                        Return
                    End If
                    Dim value = v.GetRowCellValue(r.Handle, col)
                    If isCheck Then
                        e.Value = IsChecked(col, value)
                    ElseIf isImage Then
                        If TypeOf value Is Byte() Then
                            Try
                                value = Image.FromStream(New Global.System.IO.MemoryStream(DirectCast(value, Byte())))
                            Catch ex As Exception
                                value = Nothing
                            End Try
                        End If
                        e.Value = TryCast(value, Image)
                    Else
                        e.Value = v.GetDisplayTextCore(r.Handle, col, value)
                    End If
            End Select
        End Sub

        ' SetColumnError texts show on the focused row.
        Private Sub OnCellErrorTextNeeded(ByVal sender As Object, ByVal e As DataGridViewCellErrorTextNeededEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            Dim col = ColAt(e.ColumnIndex)
            If v Is Nothing OrElse r Is Nothing OrElse col Is Nothing OrElse r.Handle <> v.FocusedRowHandle Then Return
            Dim text As String = Nothing
            If v.ColumnErrors.TryGetValue(col, text) Then e.ErrorText = text
        End Sub

        Private Sub OnRowErrorTextNeeded(ByVal sender As Object, ByVal e As DataGridViewRowErrorTextNeededEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            If v Is Nothing OrElse r Is Nothing OrElse r.Handle <> v.FocusedRowHandle OrElse v.ColumnErrors.Count = 0 Then Return
            e.ErrorText = String.Join(Environment.NewLine, v.ColumnErrors.Values)
        End Sub

        Private Sub OnCellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            Dim col = ColAt(e.ColumnIndex)
            If v Is Nothing OrElse r Is Nothing OrElse col Is Nothing Then Return
            Select Case r.Kind
                Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Filter, Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.NewItem
                    e.CellStyle.BackColor = Color.FromArgb(245, 245, 235)
                    Return
                Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.GroupFooter
                    e.CellStyle.BackColor = SystemColors.Control
                    e.CellStyle.Font = New Font(_grid.Font, FontStyle.Bold)
                    e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Return
                Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Group
                    Return
            End Select
            Dim t = v.GetColumnType(col)
            If t IsNot GetType(Object) AndAlso (t.IsPrimitive AndAlso t IsNot GetType(Boolean) OrElse t Is GetType(Decimal)) AndAlso col.ColumnEdit Is Nothing Then
                e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            Dim app = CellAppearance(v, r.Handle, col)
            If app.Alignment.HasValue Then e.CellStyle.Alignment = app.Alignment.Value
            If Not app.BackColor.IsEmpty Then
                e.CellStyle.BackColor = app.BackColor
                e.CellStyle.SelectionBackColor = Blend(app.BackColor, SystemColors.Highlight)
            End If
            If Not app.ForeColor.IsEmpty Then e.CellStyle.ForeColor = app.ForeColor
            If app.Font IsNot Nothing Then e.CellStyle.Font = app.Font
            If Not OptionsSelectionShowsFocusedCell(v) Then e.CellStyle.SelectionForeColor = SystemColors.HighlightText
        End Sub

        Private Shared Function OptionsSelectionShowsFocusedCell(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView) As Boolean
            Return v.OptionsSelection.EnableAppearanceFocusedCell
        End Function

        Private Shared Function Blend(ByVal a As Color, ByVal b As Color) As Color
            Return Color.FromArgb((CInt(a.R) + b.R) \ 2, (CInt(a.G) + b.G) \ 2, (CInt(a.B) + b.B) \ 2)
        End Function

        Private Structure CellLook
            Public BackColor As Color
            Public ForeColor As Color
            Public Font As Font
            Public Alignment As DataGridViewContentAlignment?
        End Structure

        Private Shared Sub Apply(ByRef look As CellLook, ByVal a As Global.DevExpress.Utils.AppearanceObject, ByVal requireUse As Boolean)
            If a Is Nothing Then Return
            If Not a.BackColor.IsEmpty AndAlso (a.Options.UseBackColor OrElse Not requireUse) Then look.BackColor = a.BackColor
            If Not a.ForeColor.IsEmpty AndAlso (a.Options.UseForeColor OrElse Not requireUse) Then look.ForeColor = a.ForeColor
            If a.Font IsNot Nothing AndAlso (a.Options.UseFont OrElse Not requireUse) Then look.Font = a.Font
            If a.Options.UseTextOptions Then look.Alignment = ToAlignment(a.TextOptions.HAlignment, DataGridViewContentAlignment.MiddleLeft)
        End Sub

        ' Column appearance, then format conditions, then RowStyle and RowCellStyle.
        Private Function CellAppearance(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal rowHandle As Integer, ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn) As CellLook
            Dim look As New CellLook()
            Apply(look, col.AppearanceCell, True)
            For Each fc In v.FormatConditions
                If fc Is Nothing OrElse Not (fc.ApplyToRow OrElse fc.Column Is col OrElse fc.Column Is Nothing) Then Continue For
                If ConditionMet(v, rowHandle, fc) Then Apply(look, fc.Appearance, False)
            Next
            Dim rs As New Global.DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs() With {.RowHandle = rowHandle}
            v.RaiseRowStyle(rs)
            Apply(look, rs.Appearance, False)
            Dim rcs As New Global.DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs() With {.RowHandle = rowHandle, .Column = col}
            v.RaiseRowCellStyle(rcs)
            Apply(look, rcs.Appearance, False)
            Return look
        End Function

        ''' <summary>
        ''' Only Expression, Equal, Less and Between are evaluated in this stub, and any other
        ''' condition gives False; the real FormatConditionEnum also has conditions such as Greater,
        ''' NotEqual and GreaterOrEqual, which this stub neither declares nor applies.
        ''' </summary>
        Private Shared Function ConditionMet(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal rowHandle As Integer, ByVal fc As StyleFormatCondition) As Boolean
            Try
                If fc.Condition = FormatConditionEnum.Expression Then
                    Return CriteriaEvaluator.IsMet(fc.Expression, Function(f) v.GetRowCellValue(rowHandle, f))
                End If
                If fc.Column Is Nothing Then Return False
                Dim value = v.GetRowCellValue(rowHandle, fc.Column)
                Select Case fc.Condition
                    Case FormatConditionEnum.Equal : Return CriteriaEvaluator.CompareValues(value, fc.Value1) = 0
                    Case FormatConditionEnum.Less : Return Not CriteriaEvaluator.IsNothingOrNull(value) AndAlso CriteriaEvaluator.CompareValues(value, fc.Value1) < 0
                    Case FormatConditionEnum.Between : Return CriteriaEvaluator.CompareValues(value, fc.Value1) >= 0 AndAlso CriteriaEvaluator.CompareValues(value, fc.Value2) <= 0
                End Select
            Catch ex As Exception
            End Try
            Return False
        End Function

        Private Sub OnCellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
            Dim v = View
            If v Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim r = RowAt(e.RowIndex)
            If r Is Nothing Then Return
            If r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Group Then
                Dim groupSelected = (e.State And DataGridViewElementStates.Selected) <> 0
                Using b As New SolidBrush(If(groupSelected, Blend(SystemColors.Highlight, SystemColors.ControlLight), SystemColors.ControlLight))
                    e.Graphics.FillRectangle(b, e.CellBounds)
                End Using
                e.Graphics.DrawLine(SystemPens.ControlDark, e.CellBounds.Left, e.CellBounds.Bottom - 1, e.CellBounds.Right, e.CellBounds.Bottom - 1)
                e.Handled = True
                Return
            End If
            If r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Data AndAlso Not TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn AndAlso
               (r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.NewItem OrElse Not v.IsValidRowHandle(r.Handle)) Then
                e.PaintBackground(e.ClipBounds, False)
                e.Handled = True
                Return
            End If
            If r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Data OrElse Not v.HasCustomDrawCell Then Return
            Dim col = ColAt(e.ColumnIndex)
            If col Is Nothing Then Return
            Dim args As New Global.DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs() With {
                .Graphics = e.Graphics, .Bounds = e.CellBounds, .Column = col, .RowHandle = r.Handle,
                .CellValue = v.GetRowCellValue(r.Handle, col), .DisplayText = Convert.ToString(e.FormattedValue)}
            args.Appearance.BackColor = e.CellStyle.BackColor
            args.Appearance.ForeColor = e.CellStyle.ForeColor
            args.Appearance.Font = e.CellStyle.Font
            Dim before = args.DisplayText
            v.RaiseCustomDrawCell(args)
            If args.Handled Then
                e.Handled = True
                Return
            End If
            Dim a = args.Appearance
            If a.BackColor = e.CellStyle.BackColor AndAlso a.ForeColor = e.CellStyle.ForeColor AndAlso a.Font Is e.CellStyle.Font AndAlso args.DisplayText = before Then Return
            ' Draw the cell with what the handler chose.
            Dim selected = (e.State And DataGridViewElementStates.Selected) <> 0
            Dim back = If(selected, Blend(If(a.BackColor.IsEmpty, e.CellStyle.BackColor, a.BackColor), e.CellStyle.SelectionBackColor), If(a.BackColor.IsEmpty, e.CellStyle.BackColor, a.BackColor))
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, e.CellBounds)
            End Using
            e.Paint(e.ClipBounds, DataGridViewPaintParts.Border)
            If TypeOf e.FormattedValue Is String OrElse Not TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
                If e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight Then flags = flags Or TextFormatFlags.Right
                If e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter Then flags = flags Or TextFormatFlags.HorizontalCenter
                Dim rect = e.CellBounds
                rect.Inflate(-2, 0)
                TextRenderer.DrawText(e.Graphics, args.DisplayText, If(a.Font, e.CellStyle.Font), rect,
                    If(selected, e.CellStyle.SelectionForeColor, If(a.ForeColor.IsEmpty, e.CellStyle.ForeColor, a.ForeColor)), flags)
            Else
                e.Paint(e.ClipBounds, DataGridViewPaintParts.ContentForeground)
            End If
            e.Handled = True
        End Sub

        Private Sub OnRowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            If v Is Nothing OrElse r Is Nothing OrElse r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Group Then Return
            Dim x = If(_grid.RowHeadersVisible, _grid.RowHeadersWidth, 0) + 4 + r.Group.Level * 16
            Dim box As New Rectangle(x, e.RowBounds.Top + (e.RowBounds.Height - 9) \ 2, 9, 9)
            e.Graphics.FillRectangle(SystemBrushes.Window, box)
            e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, box)
            e.Graphics.DrawLine(SystemPens.ControlText, box.Left + 2, box.Top + 4, box.Right - 2, box.Top + 4)
            If Not r.Group.Expanded Then e.Graphics.DrawLine(SystemPens.ControlText, box.Left + 4, box.Top + 2, box.Left + 4, box.Bottom - 2)
            Dim textRect As New Rectangle(box.Right + 6, e.RowBounds.Top, Math.Max(10, _grid.ClientSize.Width - box.Right - 6), e.RowBounds.Height)
            Using f As New Font(_grid.Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, v.GroupRowText(r.Group), f, textRect, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis)
            End Using
        End Sub

        Private Sub PaintFooter(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim v = View
            If v Is Nothing Then Return
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, 0, _footer.Width, 0)
            For i = 0 To _grid.Columns.Count - 1
                Dim col = ColAt(i)
                Dim text = If(col Is Nothing, Nothing, v.ColumnFooterText(col))
                If String.IsNullOrEmpty(text) Then Continue For
                Dim rect = _grid.GetColumnDisplayRectangle(i, False)
                If rect.Width <= 0 Then Continue For
                rect = New Rectangle(rect.X + 2, 1, rect.Width - 4, _footer.Height - 2)
                TextRenderer.DrawText(e.Graphics, text, _grid.Font, rect, SystemColors.ControlText, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Private Sub PaintBands(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim bv = TryCast(View, Global.DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
            If bv Is Nothing Then Return
            For Each band In bv.VisibleBandsInOrder()
                Dim left = Integer.MaxValue, right = Integer.MinValue
                For i = 0 To _grid.Columns.Count - 1
                    If Not bv.BandColumns(band).Contains(ColAt(i)) Then Continue For
                    Dim rect = _grid.GetColumnDisplayRectangle(i, False)
                    If rect.Width <= 0 Then Continue For
                    left = Math.Min(left, rect.Left)
                    right = Math.Max(right, rect.Right)
                Next
                If left >= right Then Continue For
                Dim box As New Rectangle(left, 0, right - left - 1, _bandPanel.Height - 1)
                e.Graphics.FillRectangle(SystemBrushes.Control, box)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, box)
                If band.OptionsBand.ShowCaption Then
                    TextRenderer.DrawText(e.Graphics, band.Caption, _grid.Font, box, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End If
            Next
        End Sub

#End Region

#Region "In-place editors"

        Private _editor As Global.DevExpress.XtraEditors.BaseEdit
        Private _editorRow As Integer
        Private _editorCol As Integer
        Private _editorValue As Object
        Private _closingEditor As Boolean

        ' The editor control of a repository item (RepositoryItemGridLookUpEdit -> GridLookUpEdit ...);
        ' Nothing for the items the grid's own cells edit (text, memo, check box, picture).
        Private Shared Function EditorTypeFor(ByVal item As Global.DevExpress.XtraEditors.Repository.RepositoryItem) As Type
            If item Is Nothing Then Return Nothing
            Dim n = item.GetType().Name
            If Not n.StartsWith("RepositoryItem") Then Return Nothing
            Dim rest = n.Substring("RepositoryItem".Length)
            If rest = "TextEdit" OrElse rest = "MemoEdit" OrElse rest = "CheckEdit" OrElse rest = "PictureEdit" OrElse rest = "ProgressBar" Then Return Nothing
            For Each candidate In New String() {rest, rest & "Edit"}
                Dim t = GetType(Global.DevExpress.XtraEditors.BaseEdit).Assembly.GetType("DevExpress.XtraEditors." & candidate)
                If t IsNot Nothing AndAlso GetType(Global.DevExpress.XtraEditors.BaseEdit).IsAssignableFrom(t) AndAlso Not t.IsAbstract Then Return t
            Next
            Return Nothing
        End Function

        ' The editor takes the repository item's settings, item lists and event handlers.
        Private Shared Sub CopyRepositoryItem(ByVal source As Object, ByVal target As Object)
            If source Is Nothing OrElse target Is Nothing Then Return
            For Each p In source.GetType().GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
                If p.GetIndexParameters().Length > 0 OrElse Not p.CanRead OrElse p.DeclaringType Is GetType(Global.System.ComponentModel.Component) Then Continue For
                Dim tp = target.GetType().GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).
                    Where(Function(x) x.Name = p.Name AndAlso x.GetIndexParameters().Length = 0).
                    OrderByDescending(Function(x) Depth(x.DeclaringType)).FirstOrDefault()
                If tp Is Nothing Then Continue For
                Try
                    Dim value = p.GetValue(source, Nothing)
                    If tp.CanWrite AndAlso (value Is Nothing OrElse tp.PropertyType.IsInstanceOfType(value)) Then
                        tp.SetValue(target, value, Nothing)
                    ElseIf Not tp.CanWrite AndAlso TypeOf value Is IList Then
                        Dim dst = TryCast(tp.GetValue(target, Nothing), IList)
                        If dst IsNot Nothing AndAlso dst IsNot value AndAlso dst.Count = 0 Then
                            For Each o In DirectCast(value, IList)
                                dst.Add(o)
                            Next
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
            Dim t = source.GetType()
            While t IsNot Nothing AndAlso t IsNot GetType(Global.System.ComponentModel.Component)
                For Each f In t.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
                    If Not GetType([Delegate]).IsAssignableFrom(f.FieldType) OrElse Not f.DeclaringType.IsInstanceOfType(target) Then Continue For
                    Dim d = TryCast(f.GetValue(source), [Delegate])
                    If d IsNot Nothing Then f.SetValue(target, [Delegate].Combine(TryCast(f.GetValue(target), [Delegate]), d))
                Next
                t = t.BaseType
            End While
        End Sub

        Private Shared Function Depth(ByVal t As Type) As Integer
            Dim n = 0
            While t IsNot Nothing
                n += 1
                t = t.BaseType
            End While
            Return n
        End Function

        Private Sub ShowInPlaceEditor(ByVal rowIndex As Integer, ByVal colIndex As Integer)
            Dim v = View
            Dim r = RowAt(rowIndex)
            Dim col = ColAt(colIndex)
            If v Is Nothing OrElse r Is Nothing OrElse col Is Nothing OrElse _editor IsNot Nothing Then Return
            Dim ed As Global.DevExpress.XtraEditors.BaseEdit
            Try
                ed = DirectCast(Activator.CreateInstance(EditorTypeFor(col.ColumnEdit)), Global.DevExpress.XtraEditors.BaseEdit)
                CopyRepositoryItem(col.ColumnEdit, ed.Properties)
            Catch ex As Exception
                Return
            End Try
            Dim value = If(r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.NewItem AndAlso Not v.IsValidRowHandle(r.Handle), Nothing, v.GetRowCellValue(r.Handle, col))
            _editor = ed
            _editorRow = rowIndex
            _editorCol = colIndex
            _editorValue = value
            ed.Bounds = _grid.GetCellDisplayRectangle(colIndex, rowIndex, False)
            Try
                ed.EditValue = value
            Catch ex As Exception
            End Try
            _grid.Controls.Add(ed)
            ed.BringToFront()
            AddHandler ed.KeyDown, AddressOf OnEditorKeyDown
            AddHandler ed.Validating, Sub(s, e) CloseInPlaceEditor(True)
            v.ActiveEditor = ed
            ed.Focus()
            v.RaiseShownEditor()
        End Sub

        Private Sub OnEditorKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                CloseInPlaceEditor(True)
                _grid.Focus()
            ElseIf e.KeyCode = Keys.Escape Then
                CloseInPlaceEditor(False)
                _grid.Focus()
            End If
        End Sub

        ' Stores the editor's value (after ValidatingEditor) and removes the editor; False when the
        ' value is invalid and the editor stays open.
        Private Function CloseInPlaceEditor(ByVal post As Boolean) As Boolean
            Dim ed = _editor
            Dim v = View
            If ed Is Nothing OrElse _closingEditor Then Return True
            _closingEditor = True
            Try
                Dim r = RowAt(_editorRow)
                Dim col = ColAt(_editorCol)
                If post AndAlso v IsNot Nothing AndAlso r IsNot Nothing AndAlso col IsNot Nothing Then
                    Dim value = ed.EditValue
                    If CriteriaEvaluator.CompareValues(value, _editorValue) <> 0 Then
                        Dim errorText As String = Nothing
                        value = v.ValidateEditorValue(value, errorText)
                        If errorText IsNot Nothing Then
                            _grid.Rows(_editorRow).ErrorText = errorText
                            Return False
                        End If
                        _grid.Rows(_editorRow).ErrorText = ""
                        v.PushEditedValue(r.Handle, col, value)
                    End If
                End If
                _editor = Nothing
                If v IsNot Nothing Then v.ActiveEditor = Nothing
                RemoveHandler ed.KeyDown, AddressOf OnEditorKeyDown
                _grid.Controls.Remove(ed)
                BeginInvoke(New MethodInvoker(AddressOf ed.Dispose))
                If v IsNot Nothing Then v.RaiseHiddenEditor()
            Finally
                _closingEditor = False
            End Try
            Return True
        End Function

#End Region

#Region "User actions"

        ' Set while the message that moved the current cell is handled (Mono moves it before CellMouseDown).
        Private _cellJustChanged As Boolean

        Private Sub OnCurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not _cellJustChanged AndAlso IsHandleCreated Then
                _cellJustChanged = True
                BeginInvoke(New MethodInvoker(Sub() _cellJustChanged = False))
            End If
            If _syncing OrElse _grid.CurrentCell Is Nothing Then Return
            If _editor IsNot Nothing AndAlso (_grid.CurrentCell.RowIndex <> _editorRow OrElse _grid.CurrentCell.ColumnIndex <> _editorCol) Then CloseInPlaceEditor(True)
            Dim v = View
            Dim r = RowAt(_grid.CurrentCell.RowIndex)
            If v Is Nothing OrElse r Is Nothing Then Return
            Dim col = ColAt(_grid.CurrentCell.ColumnIndex)
            If col IsNot Nothing Then v.SetFocusedColumnFromGrid(col)
            If r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Filter OrElse r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.GroupFooter Then Return
            If r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.NewItem AndAlso Not v.IsValidRowHandle(r.Handle) Then Return
            _syncing = True
            Try
                v.SetFocus(r.Handle, True, True)
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub OnGridSelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim v = View
            If _syncing OrElse v Is Nothing OrElse Not v.OptionsSelection.MultiSelect Then Return
            Dim rowHandles As New List(Of Integer)
            For Each row As DataGridViewRow In _grid.SelectedRows
                Dim r = RowAt(row.Index)
                If r IsNot Nothing AndAlso (r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Data OrElse r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Group) Then rowHandles.Add(r.Handle)
            Next
            v.SetSelectionFromGrid(rowHandles)
        End Sub

        ' Whether the pressed cell was already the focused one (a click on it then opens its editor).
        Private _pressedCurrent As Boolean

        Private Sub OnCellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            _pressedCurrent = Not _cellJustChanged AndAlso _grid.CurrentCell IsNot Nothing AndAlso _grid.CurrentCell.RowIndex = e.RowIndex AndAlso _grid.CurrentCell.ColumnIndex = e.ColumnIndex
        End Sub

        Private Sub OnCellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            If v Is Nothing OrElse r Is Nothing Then Return
            Dim col = ColAt(e.ColumnIndex)
            If r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Group AndAlso e.Button = MouseButtons.Left Then
                ' The expand box sits at the left of the group row.
                Dim cellLeft = If(e.ColumnIndex >= 0, _grid.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Left, 0)
                Dim x = cellLeft + e.X - If(_grid.RowHeadersVisible, _grid.RowHeadersWidth, 0)
                If x < 20 + r.Group.Level * 16 Then v.SetRowExpanded(r.Handle, Not r.Group.Expanded)
            End If
            If r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Filter OrElse r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.NewItem Then
                If e.Button = MouseButtons.Left AndAlso e.ColumnIndex >= 0 AndAlso _editor Is Nothing AndAlso Not _grid.IsCurrentCellInEditMode Then _grid.BeginEdit(True)
                Return
            End If
            If r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Data AndAlso r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Group Then Return
            If e.Button = MouseButtons.Right Then
                If e.ColumnIndex >= 0 AndAlso _grid.CurrentCell IsNot Nothing AndAlso _grid.CurrentCell.RowIndex <> e.RowIndex Then
                    Try
                        _grid.CurrentCell = _grid.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    Catch ex As Exception
                    End Try
                End If
                ' PopupMenuShowing is raised only for right clicks on data and group rows, always
                ' with MenuType Row, and the grid shows no menu of its own; a right click on a
                ' column header raises nothing here, whereas the real grid raises the event with
                ' MenuType Column and shows its built-in column menu.
                Dim pm As New Global.DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs() With {.MenuType = Global.DevExpress.XtraGrid.Views.Grid.GridMenuType.Row, .Allow = True}
                v.RaisePopupMenuShowing(pm)
            End If
            ' A click that could not leave an invalid row reaches no other row.
            If r.Handle <> v.FocusedRowHandle Then Return
            v.RaiseRowClick(New Global.DevExpress.XtraGrid.Views.Grid.RowClickEventArgs() With {.RowHandle = r.Handle})
            If r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Data AndAlso col IsNot Nothing Then
                v.RaiseRowCellClick(New Global.DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs() With {.RowHandle = r.Handle, .Column = col})
                ' A click on the focused cell opens its editor.
                If e.Button = MouseButtons.Left AndAlso _pressedCurrent AndAlso _editor Is Nothing AndAlso Not _grid.IsCurrentCellInEditMode AndAlso Not _grid.Columns(e.ColumnIndex).ReadOnly Then
                    _grid.BeginEdit(True)
                End If
            End If
        End Sub

        Private Sub OnCellMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            If v Is Nothing OrElse r Is Nothing OrElse r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Group Then Return
            v.SetRowExpanded(r.Handle, Not r.Group.Expanded)
        End Sub

        Private Sub OnColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            Dim v = View
            Dim col = ColAt(e.ColumnIndex)
            If v Is Nothing OrElse col Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            Dim gv = TryCast(v, Global.DevExpress.XtraGrid.Views.Grid.GridView)
            If gv IsNot Nothing AndAlso Not gv.OptionsCustomization.AllowSort Then Return
            If col.OptionsColumn.AllowSort = Global.DevExpress.Utils.DefaultBoolean.False Then Return
            v.SortByColumnFromGrid(col)
        End Sub

        Private Function CellKey(ByVal rowIndex As Integer, ByVal colIndex As Integer) As String
            Return rowIndex & ":" & colIndex
        End Function

        Private Sub OnCellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            Dim col = ColAt(e.ColumnIndex)
            If v Is Nothing OrElse r Is Nothing OrElse col Is Nothing OrElse _editor IsNot Nothing Then
                e.Cancel = True
                Return
            End If
            Select Case r.Kind
                Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Filter
                    e.Cancel = Not (col.OptionsFilter.AllowFilter AndAlso col.OptionsFilter.AllowAutoFilter) OrElse TypeOf _grid.Columns(e.ColumnIndex) Is DataGridViewImageColumn
                Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Data, Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.NewItem
                    e.Cancel = Not v.CanEditColumn(col) OrElse Not v.RaiseShowingEditor()
                    ' Columns with a popup or button editor are edited in that editor, placed over the cell.
                    If Not e.Cancel AndAlso EditorTypeFor(col.ColumnEdit) IsNot Nothing Then
                        e.Cancel = True
                        Dim rowIndex = e.RowIndex, colIndex = e.ColumnIndex
                        BeginInvoke(New MethodInvoker(Sub() ShowInPlaceEditor(rowIndex, colIndex)))
                    End If
                Case Else
                    e.Cancel = True
            End Select
        End Sub

        Private Sub OnEditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs)
            Dim v = View
            Dim r = If(_grid.CurrentCell Is Nothing, Nothing, RowAt(_grid.CurrentCell.RowIndex))
            If v IsNot Nothing AndAlso r IsNot Nothing AndAlso r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Filter Then v.RaiseShownEditor()
            RemoveHandler e.Control.KeyDown, AddressOf OnCellEditorKeyDown
            AddHandler e.Control.KeyDown, AddressOf OnCellEditorKeyDown
            If _filterEditor IsNot Nothing Then RemoveHandler _filterEditor.TextChanged, AddressOf OnFilterTextChanged
            _filterEditor = Nothing
            If r IsNot Nothing AndAlso r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Filter Then
                _filterEditor = e.Control
                AddHandler _filterEditor.TextChanged, AddressOf OnFilterTextChanged
            End If
        End Sub

        ' Enter ends the cell's edit and keeps its value, Escape drops it (Mono's grid leaves both
        ' keys to the cell's editor).
        Private Sub OnCellEditorKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If Not _grid.IsCurrentCellInEditMode OrElse (e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Escape) OrElse e.Modifiers <> Keys.None Then Return
            e.Handled = True
            e.SuppressKeyPress = True
            If e.KeyCode = Keys.Escape Then _grid.CancelEdit()
            _grid.EndEdit()
            _grid.Focus()
        End Sub

        ' The auto-filter row filters as the user types, after a short pause.
        Private _filterEditor As Control
        Private _filterTimer As Timer

        Private Function EditingFilterRow() As Boolean
            If Not _grid.IsCurrentCellInEditMode OrElse _grid.CurrentCell Is Nothing Then Return False
            Dim r = RowAt(_grid.CurrentCell.RowIndex)
            Return r IsNot Nothing AndAlso r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Filter
        End Function

        Private Sub OnFilterTextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _filterTimer Is Nothing Then
                _filterTimer = New Timer() With {.Interval = 300}
                AddHandler _filterTimer.Tick, AddressOf OnFilterTimerTick
            End If
            _filterTimer.Stop()
            _filterTimer.Start()
        End Sub

        Private Sub OnFilterTimerTick(ByVal sender As Object, ByVal e As EventArgs)
            _filterTimer.Stop()
            Dim v = View
            If v Is Nothing OrElse IsDisposed OrElse Not EditingFilterRow() OrElse _grid.EditingControl Is Nothing Then Return
            Dim col = ColAt(_grid.CurrentCell.ColumnIndex)
            If col Is Nothing Then Return
            Dim text = _grid.EditingControl.Text
            Dim current As String = Nothing
            v.AutoFilterText.TryGetValue(col, current)
            If If(current, "") <> text Then v.SetAutoFilter(col, text)
        End Sub

        Private Sub OnCellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            If v Is Nothing OrElse r Is Nothing Then Return
            If r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Filter Then Return
            _grid.Rows(e.RowIndex).ErrorText = ""
            v.RaiseHiddenEditor()
        End Sub

        Private Sub OnDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _grid.IsCurrentCellDirty AndAlso TypeOf _grid.CurrentCell Is DataGridViewCheckBoxCell Then _grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub OnCellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            Dim col = ColAt(e.ColumnIndex)
            If v Is Nothing OrElse r Is Nothing OrElse col Is Nothing OrElse Not _grid.IsCurrentCellInEditMode Then Return
            If r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Data AndAlso r.Kind <> Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.NewItem Then Return
            If Not _grid.IsCurrentCellDirty Then Return
            Dim value As Object
            Try
                value = ParseCellValue(v, col, e.FormattedValue)
            Catch ex As Exception
                _grid.Rows(e.RowIndex).ErrorText = "Invalid value"
                e.Cancel = True
                Return
            End Try
            Dim errorText As String = Nothing
            value = v.ValidateEditorValue(value, errorText)
            If errorText IsNot Nothing Then
                _grid.Rows(e.RowIndex).ErrorText = errorText
                e.Cancel = True
                Return
            End If
            _pending(CellKey(e.RowIndex, e.ColumnIndex)) = value
        End Sub

        ' The typed value of what the user entered: check boxes map to the editor's checked and
        ' unchecked values, text converts to the field's type.
        Private Shared Function ParseCellValue(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal raw As Object) As Object
            If TypeOf raw Is Boolean Then
                Dim isOn = CBool(raw)
                Dim value = ItemValue(col, If(isOn, "ValueChecked", "ValueUnchecked"))
                If value Is Nothing Then value = Global.DevExpress.XtraGrid.Views.Base.ColumnView.ConvertToType(isOn, v.GetColumnType(col), False)
                Return value
            End If
            Return Global.DevExpress.XtraGrid.Views.Base.ColumnView.ConvertToType(raw, v.GetColumnType(col), False)
        End Function

        Private Sub OnCellValuePushed(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs)
            Dim v = View
            Dim r = RowAt(e.RowIndex)
            Dim col = ColAt(e.ColumnIndex)
            If v Is Nothing OrElse r Is Nothing OrElse col Is Nothing Then Return
            If r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Filter Then
                Dim text = Convert.ToString(e.Value)
                BeginInvoke(New MethodInvoker(Sub() v.SetAutoFilter(col, text)))
                Return
            End If
            Dim key = CellKey(e.RowIndex, e.ColumnIndex)
            Dim value As Object = Nothing
            If Not _pending.TryGetValue(key, value) Then
                ' A check box commits without validating; text that was not changed is not stored.
                If r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Data AndAlso Not TypeOf e.Value Is Boolean AndAlso
                   Convert.ToString(e.Value) = v.GetRowCellDisplayText(r.Handle, col) Then Return
                Dim errorText As String = Nothing
                Try
                    value = v.ValidateEditorValue(ParseCellValue(v, col, e.Value), errorText)
                Catch ex As Exception
                    errorText = "Invalid value"
                End Try
                If errorText IsNot Nothing Then
                    _grid.Rows(e.RowIndex).ErrorText = errorText
                    Return
                End If
            End If
            _pending.Remove(key)
            Try
                v.PushEditedValue(r.Handle, col, value)
            Catch ex As Exception
                _grid.Rows(e.RowIndex).ErrorText = ex.Message
            End Try
        End Sub

        Private Sub OnRowValidating(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
            Dim v = View
            If _syncing OrElse v Is Nothing Then Return
            If Not v.ValidateEditedRow() Then e.Cancel = True
        End Sub

        Private Sub OnColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs)
            Dim v = View
            Dim col = TryCast(e.Column.Tag, Global.DevExpress.XtraGrid.Columns.GridColumn)
            RepaintPanels()
            If _syncing OrElse v Is Nothing OrElse col Is Nothing Then Return
            v.SetColumnWidthFromGrid(col, e.Column.Width)
            v.RaiseColumnWidthChanged(col)
        End Sub

        Private Sub OnColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs)
            Dim v = View
            RepaintPanels()
            If _syncing OrElse v Is Nothing Then Return
            _syncing = True
            Try
                Dim ordered = _grid.Columns.Cast(Of DataGridViewColumn)().OrderBy(Function(c) c.DisplayIndex).ToList()
                For i = 0 To ordered.Count - 1
                    Dim col = TryCast(ordered(i).Tag, Global.DevExpress.XtraGrid.Columns.GridColumn)
                    If col IsNot Nothing Then v.SetColumnIndexFromGrid(col, i)
                Next
            Finally
                _syncing = False
            End Try
            v.RaiseColumnPositionChanged()
        End Sub

        Private Function ToControl(ByVal e As MouseEventArgs) As Global.DevExpress.Utils.DXMouseEventArgs
            Return New Global.DevExpress.Utils.DXMouseEventArgs(New MouseEventArgs(e.Button, e.Clicks, e.X + _grid.Left, e.Y + _grid.Top, e.Delta))
        End Function

        Private Sub OnGridMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            CloseInPlaceEditor(True)
            Dim args = ToControl(e)
            If View IsNot Nothing Then View.RaiseMouseDown(args)
            OnMouseDown(args)
        End Sub

        Private Sub OnGridMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim args = ToControl(e)
            If View IsNot Nothing Then View.RaiseMouseMove(args)
            OnMouseMove(args)
        End Sub

        Private Sub OnGridClick(ByVal sender As Object, ByVal e As EventArgs)
            If View IsNot Nothing Then View.RaiseClick(e)
            OnClick(e)
        End Sub

        Private Sub OnGridDoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            If View IsNot Nothing Then View.RaiseDoubleClick(e)
            OnDoubleClick(e)
        End Sub

        ' What lies under a point of this control.
        Friend Function HitTest(ByVal v As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal pt As Point) As Global.DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            Dim info As New Global.DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo() With {.HitPoint = pt, .RowHandle = Global.DevExpress.XtraGrid.Views.Base.ColumnView.InvalidRowHandle}
            If v IsNot View OrElse Not IsHandleCreated Then Return info
            Dim gp As New Point(pt.X - _grid.Left, pt.Y - _grid.Top)
            Dim ht = _grid.HitTest(gp.X, gp.Y)
            If ht.ColumnIndex >= 0 Then info.Column = ColAt(ht.ColumnIndex)
            If ht.RowIndex >= 0 AndAlso ht.Type <> DataGridViewHitTestType.ColumnHeader Then
                Dim r = RowAt(ht.RowIndex)
                If r IsNot Nothing Then
                    info.RowHandle = r.Handle
                    info.InRow = r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Data OrElse r.Kind = Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Group
                End If
            End If
            Return info
        End Function

#End Region

#Region "Print and export"

        ''' <summary>
        ''' The options argument is ignored and the file is written through the HTML export, unlike
        ''' the real ExportToXls, which writes a binary Excel workbook shaped by the export options
        ''' passed in.
        ''' </summary>
        Public Sub ExportToXls(ByVal filePath As String, Optional ByVal options As Object = Nothing)
            GridExport.ExportHtml(View, filePath)
        End Sub

        ''' <summary>
        ''' The options argument is ignored here, whereas the real ExportToXlsx applies the export
        ''' options it is given.
        ''' </summary>
        Public Sub ExportToXlsx(ByVal filePath As String, Optional ByVal options As Object = Nothing)
            GridExport.ExportXlsx(View, filePath)
        End Sub

        ''' <summary>
        ''' The options argument is ignored here, whereas the real ExportToCsv applies the export
        ''' options it is given, such as the separator.
        ''' </summary>
        Public Sub ExportToCsv(ByVal filePath As String, Optional ByVal options As Object = Nothing)
            GridExport.ExportCsv(View, filePath)
        End Sub

        ''' <summary>
        ''' The options argument is ignored here, whereas the real ExportToHtml applies the export
        ''' options it is given.
        ''' </summary>
        Public Sub ExportToHtml(ByVal filePath As String, Optional ByVal options As Object = Nothing)
            GridExport.ExportHtml(View, filePath)
        End Sub

        ''' <summary>
        ''' The file is written as HTML and the options are ignored, whereas the real ExportToPdf
        ''' produces a PDF document.
        ''' </summary>
        Public Sub ExportToPdf(ByVal filePath As String, Optional ByVal options As Object = Nothing)
            GridExport.ExportHtml(View, filePath)
        End Sub

        Public Sub ShowPrintPreview()
            GridExport.ShowPreview(View, FindForm())
        End Sub

        ''' <summary>
        ''' This does exactly what ShowPrintPreview does, whereas the real method opens the preview
        ''' in a ribbon-style window.
        ''' </summary>
        Public Sub ShowRibbonPrintPreview()
            GridExport.ShowPreview(View, FindForm())
        End Sub

        Public Sub Print()
            GridExport.Print(View)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' No navigator is drawn in this stub, so its buttons' Enabled values and its TextLocation
    ''' change nothing on screen, unlike the real embedded navigator, whose buttons these settings
    ''' control.
    ''' </summary>
    Public Class GridControlEmbeddedNavigator
        Public ReadOnly Property Buttons As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButtons()
        Public Property TextLocation As Global.DevExpress.XtraEditors.NavigatorButtonsTextLocation
    End Class

    Public Class GridControlEmbeddedNavigatorButtons
        Public ReadOnly Property CancelEdit As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property Edit As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property EndEdit As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property First As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property Last As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property [Next] As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property NextPage As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property Prev As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property PrevPage As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
    End Class

    Public Class GridControlEmbeddedNavigatorButton
        Public Property Enabled As Boolean = True
    End Class

End Namespace
