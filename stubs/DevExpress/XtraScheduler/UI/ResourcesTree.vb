' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. The resources tree lists the resources its
' scheduler shows, a row beside each of the Timeline's rows (a plain list in the other views), with the visible columns'
' fields of each resource's row (NodeCellStyle colours the cells). The auto filter row keeps the resources whose fields
' hold the typed text, in the tree and in the scheduler; a click selects the resource, the wheel scrolls the resources.

Namespace DevExpress.XtraScheduler.UI

    ''' <summary>
    ''' Paints its own flat grid of resource rows on a UserControl, unlike DevExpress, whose
    ''' ResourcesTree derives from TreeList. The rows are rebuilt from the scheduler's Timeline rows
    ''' or its resource list on every paint, and the scheduler's Painted event repaints the tree, so
    ''' the two stay aligned.
    ''' </summary>
    Public Class ResourcesTree
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Private Const RowHeight As Integer = 20
        Private ReadOnly FilterBox As New TextBox()
        Private ReadOnly Rows As New List(Of KeyValuePair(Of Global.DevExpress.XtraScheduler.Resource, Rectangle))

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
            FilterBox.Visible = False
            Controls.Add(FilterBox)
            AddHandler FilterBox.TextChanged, AddressOf FilterChanged
        End Sub
        ''' <summary>
        ''' BeginInit and EndInit do nothing here, unlike DevExpress's tree, which holds back layout
        ''' and repainting between the two calls.
        ''' </summary>
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Columns As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraTreeList.Columns.TreeListColumn)
        Public ReadOnly Property OptionsBehavior As New Global.DevExpress.XtraScheduler.UI.ResourcesTreeOptionsBehavior()
        Public ReadOnly Property OptionsView As New Global.DevExpress.XtraScheduler.UI.ResourcesTreeOptionsView()
        Public ReadOnly Property RepositoryItems As New Global.DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        Private _schedulerControl As Global.DevExpress.XtraScheduler.SchedulerControl
        Public Property SchedulerControl As Global.DevExpress.XtraScheduler.SchedulerControl
            Get
                Return _schedulerControl
            End Get
            Set(ByVal value As Global.DevExpress.XtraScheduler.SchedulerControl)
                If _schedulerControl IsNot Nothing Then RemoveHandler _schedulerControl.Painted, AddressOf SchedulerPainted
                _schedulerControl = value
                If _schedulerControl IsNot Nothing Then AddHandler _schedulerControl.Painted, AddressOf SchedulerPainted
                Invalidate()
            End Set
        End Property
        Public Event FocusedNodeChanged As Global.DevExpress.XtraTreeList.FocusedNodeChangedEventHandler
        Public Event NodeCellStyle As Global.DevExpress.XtraTreeList.GetCustomNodeCellStyleEventHandler

        Private Sub SchedulerPainted(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub

        Private Sub FilterChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _schedulerControl Is Nothing Then Return
            Dim Text As String = FilterBox.Text.Trim()
            If Text = "" Then
                _schedulerControl.ResourceTreeFilter = Nothing
            Else
                _schedulerControl.ResourceTreeFilter = Function(R) VisibleColumns().Any(Function(C) CellText(R, C).IndexOf(Text, StringComparison.CurrentCultureIgnoreCase) >= 0)
            End If
            _schedulerControl.ActiveView.FirstVisibleResourceIndex = 0
            _schedulerControl.Invalidate()
        End Sub

        Private Function VisibleColumns() As List(Of Global.DevExpress.XtraScheduler.Native.ResourceTreeColumn)
            Return Columns.OfType(Of Global.DevExpress.XtraScheduler.Native.ResourceTreeColumn)().Where(Function(C) C.Visible).OrderBy(Function(C) C.VisibleIndex).ToList()
        End Function

        Private Shared Function CellText(ByVal r As Global.DevExpress.XtraScheduler.Resource, ByVal c As Global.DevExpress.XtraScheduler.Native.ResourceTreeColumn) As String
            Dim Value As Object = r.FieldValue(c.FieldName)
            If Value Is Nothing OrElse TypeOf Value Is DBNull Then Return ""
            Return Value.ToString()
        End Function

        ' The rows: beside the Timeline's rows when the scheduler shows that view, else one under another.
        Private Sub ArrangeRows(ByVal top As Integer)
            Rows.Clear()
            If _schedulerControl Is Nothing Then Return
            If _schedulerControl.ActiveViewType = Global.DevExpress.XtraScheduler.SchedulerViewType.Timeline AndAlso _schedulerControl.ResourceRows.Count > 0 Then
                For Each Row As KeyValuePair(Of Global.DevExpress.XtraScheduler.Resource, Rectangle) In _schedulerControl.ResourceRows
                    Dim Screen As Rectangle = _schedulerControl.RectangleToScreen(Row.Value)
                    Dim Mine As Rectangle = RectangleToClient(Screen)
                    Rows.Add(New KeyValuePair(Of Global.DevExpress.XtraScheduler.Resource, Rectangle)(Row.Key, New Rectangle(0, Mine.Y, Width, Mine.Height)))
                Next
            ElseIf _schedulerControl.Storage IsNot Nothing Then
                Dim Y As Integer = top
                For Each R As Global.DevExpress.XtraScheduler.Resource In _schedulerControl.Storage.ResourceList()
                    Rows.Add(New KeyValuePair(Of Global.DevExpress.XtraScheduler.Resource, Rectangle)(R, New Rectangle(0, Y, Width, RowHeight)))
                    Y += RowHeight
                Next
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim Header As Integer = RowHeight
            FilterBox.Visible = OptionsView.ShowAutoFilterRow AndAlso OptionsBehavior.EnableFiltering
            If FilterBox.Visible Then
                FilterBox.SetBounds(0, RowHeight, Width, FilterBox.PreferredHeight)
                Header = FilterBox.Bottom
            End If
            ArrangeRows(Header)
            Dim Cols As List(Of Global.DevExpress.XtraScheduler.Native.ResourceTreeColumn) = VisibleColumns()
            Using Line As New Pen(Color.FromArgb(200, 200, 200)), Format As New StringFormat() With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                Dim Index As Integer = 0
                For Each Row As KeyValuePair(Of Global.DevExpress.XtraScheduler.Resource, Rectangle) In Rows
                    If Row.Value.Bottom <= Header Then Continue For
                    Dim X As Integer = 0
                    Dim Selected As Boolean = _schedulerControl.SelectedResource IsNot Nothing AndAlso _schedulerControl.SelectedResource.Id = Row.Key.Id
                    For Each C As Global.DevExpress.XtraScheduler.Native.ResourceTreeColumn In Cols
                        Dim W As Integer = If(C.Width > 0, C.Width, 75)
                        Dim Cell As New Rectangle(X, Row.Value.Y, W, Row.Value.Height)
                        Dim Style As New Global.DevExpress.XtraTreeList.GetCustomNodeCellStyleEventArgs()
                        Style.Node.Resource = Row.Key
                        Style.Appearance.BackColor = If(Selected, Color.FromArgb(160, 190, 230), If(OptionsView.EnableAppearanceOddRow AndAlso Index Mod 2 = 1, Color.FromArgb(246, 246, 246), Color.White))
                        RaiseEvent NodeCellStyle(Me, Style)
                        Using B As New SolidBrush(Style.Appearance.BackColor)
                            e.Graphics.FillRectangle(B, Cell)
                        End Using
                        e.Graphics.DrawRectangle(Line, Cell)
                        e.Graphics.DrawString(CellText(Row.Key, C), Font, Brushes.Black, New RectangleF(Cell.X + 2, Cell.Y, Cell.Width - 4, Math.Min(Cell.Height, RowHeight)), Format)
                        X += W
                    Next
                    Index += 1
                Next
                ' The column headers over the rows.
                Dim HX As Integer = 0
                For Each C As Global.DevExpress.XtraScheduler.Native.ResourceTreeColumn In Cols
                    Dim W As Integer = If(C.Width > 0, C.Width, 75)
                    Dim Cell As New Rectangle(HX, 0, W, RowHeight)
                    e.Graphics.FillRectangle(SystemBrushes.Control, Cell)
                    e.Graphics.DrawRectangle(Line, Cell)
                    e.Graphics.DrawString(C.Caption, Font, Brushes.Black, New RectangleF(Cell.X + 2, 0, W - 4, RowHeight), Format)
                    HX += W
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If _schedulerControl Is Nothing Then Return
            For Each Row As KeyValuePair(Of Global.DevExpress.XtraScheduler.Resource, Rectangle) In Rows
                If Not Row.Value.Contains(e.Location) Then Continue For
                _schedulerControl.SelectedResource = Row.Key
                _schedulerControl.Invalidate()
                Invalidate()
                RaiseEvent FocusedNodeChanged(Me, New Global.DevExpress.XtraTreeList.FocusedNodeChangedEventArgs())
                Return
            Next
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If _schedulerControl IsNot Nothing Then _schedulerControl.ScrollResources(-Math.Sign(e.Delta))
        End Sub
    End Class

    Public Class ResourcesTreeOptionsBehavior
        ''' <summary>
        ''' Editable is never read in this stub, so cells are never edited in place; in DevExpress,
        ''' true lets the user edit the tree's cells.
        ''' </summary>
        Public Property Editable As Boolean = True
        Public Property EnableFiltering As Boolean = True
    End Class

    Public Class ResourcesTreeOptionsView
        ''' <summary>
        ''' AutoWidth is never read here, so columns keep their own Width (75 when it is zero or
        ''' less), unlike DevExpress, where true stretches the columns to fill the tree's width.
        ''' </summary>
        Public Property AutoWidth As Boolean
        ''' <summary>
        ''' EnableAppearanceEvenRow is never read here, so even rows are painted white unless
        ''' selected or recoloured by NodeCellStyle; in DevExpress it switches on the even-row
        ''' appearance.
        ''' </summary>
        Public Property EnableAppearanceEvenRow As Boolean = True
        Public Property EnableAppearanceOddRow As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
    End Class

End Namespace
