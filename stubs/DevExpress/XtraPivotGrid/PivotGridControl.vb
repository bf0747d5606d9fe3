' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPivotGrid), built on System.Windows.Forms.
' A pivot grid: the rows of DataSource cross-tabulated by its visible fields (row area values down,
' column area values across, data area fields summed in the cells, grand totals at the ends), shown
' in a read-only table; field layouts go to and come back from an XML file; the cross-tab feeds charts
' and the print preview.

Namespace DevExpress.XtraPivotGrid

    Public Class PivotGridControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Private ReadOnly _table As New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .BackgroundColor = SystemColors.Window, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Private _dataSource As Object
        Private _initializing As Boolean
        Private _pending As Boolean

        Public Sub New()
            Controls.Add(_table)
            AddHandler Fields.Changed, Sub(s, e) RefreshData()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            _initializing = False
            RefreshData()
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                Dim old = TryCast(_dataSource, BindingSource)
                If old IsNot Nothing Then RemoveHandler old.ListChanged, AddressOf SourceChanged
                _dataSource = value
                Dim bs = TryCast(value, BindingSource)
                If bs IsNot Nothing Then AddHandler bs.ListChanged, AddressOf SourceChanged
                RefreshData()
            End Set
        End Property

        Public ReadOnly Property Fields As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraPivotGrid.PivotGridField)
        Public Property IsPrintingAvailable As Boolean = True
        Public ReadOnly Property OptionsChartDataSource As New Global.DevExpress.XtraPivotGrid.PivotGridControlOptionsChartDataSource()
        Public ReadOnly Property OptionsLayout As New Global.DevExpress.XtraPivotGrid.PivotGridControlOptionsLayout()

        Private Sub SourceChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.ListChangedEventArgs)
            RefreshData()
        End Sub

        ' Rebuilds the shown table once the current changes are done (fields are often set up just
        ' after they are added).
        Friend Sub RefreshData()
            If _initializing OrElse _pending Then Return
            If IsHandleCreated Then
                _pending = True
                BeginInvoke(New MethodInvoker(Sub()
                                                  _pending = False
                                                  ShowCrossTab()
                                              End Sub))
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            ShowCrossTab()
        End Sub

#Region "Cross-tab"

        ' The computed cross-tab: row keys, column keys and the data fields' sums.
        Friend Class CrossTab
            Public RowFields As List(Of PivotGridField)
            Public ColumnFields As List(Of PivotGridField)
            Public DataFields As List(Of PivotGridField)
            Public RowKeys As New List(Of Object())
            Public ColumnKeys As New List(Of Object())
            ' (row key, column key, data field index) -> sum; "" keys are the grand totals.
            Public Cells As New Dictionary(Of String, Decimal)

            Public Shared Function Key(ByVal values As Object()) As String
                Return String.Join(ChrW(1), values.Select(Function(v) Convert.ToString(v)))
            End Function

            Public Function Value(ByVal rowKey As Object(), ByVal columnKey As Object(), ByVal dataIndex As Integer) As Decimal
                Dim v As Decimal
                ' A combination with no source rows gives 0 here, so such cells show 0 where the
                ' library's pivot grid leaves them blank.
                Cells.TryGetValue(Key(If(rowKey, New Object() {})) & ChrW(2) & Key(If(columnKey, New Object() {})) & ChrW(2) & dataIndex, v)
                Return v
            End Function
        End Class

        Private Function SourceRows() As List(Of Object)
            Dim source = _dataSource
            Dim result As New List(Of Object)
            If TypeOf source Is BindingSource Then source = DirectCast(source, BindingSource).List
            If TypeOf source Is DataSet AndAlso DirectCast(source, DataSet).Tables.Count > 0 Then source = DirectCast(source, DataSet).Tables(0)
            If TypeOf source Is DataTable Then source = DirectCast(source, DataTable).DefaultView
            If TypeOf source Is IEnumerable Then
                For Each r In DirectCast(source, IEnumerable)
                    result.Add(r)
                Next
            End If
            Return result
        End Function

        Private Shared Function Column(ByVal row As Object, ByVal name As String) As Object
            If String.IsNullOrEmpty(name) OrElse row Is Nothing Then Return Nothing
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then Return If(drv.Row.Table.Columns.Contains(name), drv(name), Nothing)
            Dim p = Global.System.ComponentModel.TypeDescriptor.GetProperties(row).Find(name, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        ' A field's value in a row: its unbound expression or its column, grouped by its interval.
        Private Function FieldValue(ByVal row As Object, ByVal f As PivotGridField) As Object
            Dim v As Object
            If Not String.IsNullOrEmpty(f.UnboundExpression) Then
                v = Global.DevExpress.XtraGrid.CriteriaEvaluator.Evaluate(f.UnboundExpression, Function(n) Column(row, n))
            Else
                v = Column(row, f.FieldName)
            End If
            If TypeOf v Is Date Then
                Select Case f.GroupInterval
                    Case PivotGroupInterval.DateYear : Return CDate(v).Year
                    Case PivotGroupInterval.DateMonth : Return CDate(v).Month
                End Select
            End If
            Return v
        End Function

        Friend Function ComputeCrossTab() As CrossTab
            Dim ct As New CrossTab()
            Dim shown = Fields.Where(Function(f) f IsNot Nothing AndAlso f.Visible).ToList()
            ct.RowFields = shown.Where(Function(f) f.Area = PivotArea.RowArea).OrderBy(Function(f) f.AreaIndex).ToList()
            ct.ColumnFields = shown.Where(Function(f) f.Area = PivotArea.ColumnArea).OrderBy(Function(f) f.AreaIndex).ToList()
            ct.DataFields = shown.Where(Function(f) f.Area = PivotArea.DataArea).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim rowSet As New Dictionary(Of String, Object()), colSet As New Dictionary(Of String, Object())
            For Each r In SourceRows()
                ' With several row or column fields, each combination becomes one flat key, later
                ' shown as "a | b". Unlike the library, there are no expandable levels and no
                ' subtotals per outer value, only the grand totals.
                Dim rk = ct.RowFields.Select(Function(f) FieldValue(r, f)).ToArray()
                Dim ck = ct.ColumnFields.Select(Function(f) FieldValue(r, f)).ToArray()
                Dim rks = CrossTab.Key(rk), cks = CrossTab.Key(ck)
                If Not rowSet.ContainsKey(rks) Then rowSet(rks) = rk
                If Not colSet.ContainsKey(cks) Then colSet(cks) = ck
                For d = 0 To ct.DataFields.Count - 1
                    Dim v = FieldValue(r, ct.DataFields(d))
                    Dim n As Decimal
                    If Global.DevExpress.XtraGrid.CriteriaEvaluator.IsNothingOrNull(v) OrElse Not Decimal.TryParse(Convert.ToString(v), n) Then Continue For
                    For Each cellKey In {rks & ChrW(2) & cks, rks & ChrW(2) & "", "" & ChrW(2) & cks, "" & ChrW(2) & ""}
                        Dim k = cellKey & ChrW(2) & d
                        Dim old As Decimal
                        ct.Cells.TryGetValue(k, old)
                        ct.Cells(k) = old + n
                    Next
                Next
            Next
            Dim order = Function(a As Object(), b As Object()) As Integer
                            For i = 0 To a.Length - 1
                                Dim c = Global.DevExpress.XtraGrid.CriteriaEvaluator.CompareValues(a(i), b(i))
                                If c <> 0 Then Return c
                            Next
                            Return 0
                        End Function
            ct.RowKeys = rowSet.Values.ToList()
            ct.RowKeys.Sort(Function(a, b) order(a, b))
            ct.ColumnKeys = colSet.Values.ToList()
            ct.ColumnKeys.Sort(Function(a, b) order(a, b))
            Return ct
        End Function

        Private Shared Function FormatCell(ByVal value As Decimal, ByVal f As PivotGridField) As String
            Dim fmt = f.CellFormat.FormatString
            If String.IsNullOrEmpty(fmt) Then Return value.ToString("0.##")
            Return If(fmt.Contains("{"), String.Format(fmt, value), value.ToString(fmt))
        End Function

        Friend Shared Function KeyText(ByVal key As Object()) As String
            Return String.Join(" | ", key.Select(Function(v) Convert.ToString(v)))
        End Function

        ' The header line and the rows of the shown table.
        Private Sub TableText(ByRef header As List(Of String), ByRef lines As List(Of IList(Of String)))
            Dim ct = ComputeCrossTab()
            header = New List(Of String)
            header.Add(If(ct.RowFields.Count = 0, "", String.Join(" | ", ct.RowFields.Select(Function(f) If(String.IsNullOrEmpty(f.Caption), f.FieldName, f.Caption)))))
            Dim many = ct.DataFields.Count > 1
            For Each ck In ct.ColumnKeys
                For Each d In ct.DataFields
                    header.Add(KeyText(ck) & If(many OrElse ck.Length = 0, If(ck.Length = 0, "", " - ") & d.Caption, ""))
                Next
            Next
            If ct.ColumnFields.Count > 0 Then
                For Each d In ct.DataFields
                    header.Add("Grand Total" & If(many, " - " & d.Caption, ""))
                Next
            End If
            lines = New List(Of IList(Of String))
            Dim keys = ct.RowKeys.ToList()
            If ct.RowFields.Count > 0 Then keys.Add(Nothing)
            For Each rk In keys
                Dim line As New List(Of String) From {If(rk Is Nothing, "Grand Total", KeyText(rk))}
                For Each ck In ct.ColumnKeys
                    For i = 0 To ct.DataFields.Count - 1
                        line.Add(FormatCell(ct.Value(rk, ck, i), ct.DataFields(i)))
                    Next
                Next
                If ct.ColumnFields.Count > 0 Then
                    For i = 0 To ct.DataFields.Count - 1
                        line.Add(FormatCell(ct.Value(rk, Nothing, i), ct.DataFields(i)))
                    Next
                End If
                lines.Add(line)
            Next
        End Sub

        Private Sub ShowCrossTab()
            Dim header As List(Of String) = Nothing, lines As List(Of IList(Of String)) = Nothing
            Try
                TableText(header, lines)
            Catch ex As Exception
                Return
            End Try
            _table.Rows.Clear()
            _table.Columns.Clear()
            For i = 0 To header.Count - 1
                _table.Columns.Add("c" & i, header(i))
            Next
            For Each l In lines
                _table.Rows.Add(l.Cast(Of Object)().ToArray())
            Next
        End Sub

#End Region

        ' A list of the fields to show or hide, in a tool window beside the grid (one at a time).
        Private _fieldList As Form

        Public Sub FieldsCustomization()
            If _fieldList IsNot Nothing AndAlso Not _fieldList.IsDisposed Then
                _fieldList.Activate()
                Return
            End If
            ' This window only toggles each field's Visible flag; unlike the library's
            ' customization form, it does not let fields be dragged between areas.
            Dim dlg As New Form() With {.Text = "PivotGrid Field List", .Width = 280, .Height = 360, .FormBorderStyle = FormBorderStyle.SizableToolWindow, .StartPosition = FormStartPosition.CenterParent}
            Dim list As New CheckedListBox() With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            For Each f In Fields
                If f IsNot Nothing Then list.Items.Add(If(String.IsNullOrEmpty(f.Caption), If(f.FieldName, f.Name), f.Caption), f.Visible)
            Next
            AddHandler list.ItemCheck, Sub(s, e)
                                           Fields(e.Index).Visible = e.NewValue = CheckState.Checked
                                           RefreshData()
                                       End Sub
            dlg.Controls.Add(list)
            _fieldList = dlg
            dlg.Show(FindForm())
        End Sub

        Private Shared ReadOnly LayoutValues As String() = {"Name", "FieldName", "Caption", "Area", "AreaIndex", "Visible", "GroupInterval", "UnboundFieldName", "UnboundExpression"}

        ' The fields' areas, order, visibility, grouping and formats as XML.
        Public Sub SaveLayoutToXml(ByVal xmlFile As String, Optional ByVal options As Global.DevExpress.Utils.OptionsLayoutBase = Nothing)
            ' The options argument and OptionsLayout are ignored, and the file is this stub's own
            ' small XML rather than the library's layout format, so a layout saved by one cannot
            ' be restored by the other.
            Dim root As New Xml.Linq.XElement("PivotGridLayout")
            For Each f In Fields
                If f Is Nothing Then Continue For
                Dim e As New Xml.Linq.XElement("Field")
                For Each n In LayoutValues
                    e.SetAttributeValue(n, Convert.ToString(GetType(PivotGridField).GetProperty(n).GetValue(f, Nothing), Global.System.Globalization.CultureInfo.InvariantCulture))
                Next
                e.SetAttributeValue("CellFormat", f.CellFormat.FormatString)
                root.Add(e)
            Next
            root.Save(xmlFile)
        End Sub

        ' Puts a saved layout back; fields the file names that the grid lacks are added. A missing
        ' file leaves the layout as it is.
        Public Sub RestoreLayoutFromXml(ByVal xmlFile As String, Optional ByVal options As Global.DevExpress.Utils.OptionsLayoutBase = Nothing)
            If Not Global.System.IO.File.Exists(xmlFile) Then Return
            Dim root = Xml.Linq.XElement.Load(xmlFile)
            Dim used As New List(Of PivotGridField)
            For Each e In root.Elements("Field")
                Dim name = CStr(e.Attribute("Name")), fieldName = CStr(e.Attribute("FieldName")), caption = CStr(e.Attribute("Caption"))
                Dim f = Fields.FirstOrDefault(Function(x) x IsNot Nothing AndAlso Not used.Contains(x) AndAlso ((name <> "" AndAlso x.Name = name) OrElse (name = "" AndAlso x.FieldName = fieldName AndAlso x.Caption = caption)))
                If f Is Nothing Then
                    f = New PivotGridField()
                    Fields.Add(f)
                End If
                used.Add(f)
                For Each n In LayoutValues
                    Dim p = GetType(PivotGridField).GetProperty(n)
                    Dim text = CStr(e.Attribute(n))
                    If text Is Nothing Then Continue For
                    p.SetValue(f, If(p.PropertyType.IsEnum, [Enum].Parse(p.PropertyType, text), Convert.ChangeType(text, p.PropertyType, Global.System.Globalization.CultureInfo.InvariantCulture)), Nothing)
                Next
                f.CellFormat.FormatString = CStr(e.Attribute("CellFormat"))
            Next
            RefreshData()
        End Sub

        Public Sub ShowRibbonPrintPreview()
            Dim header As List(Of String) = Nothing, lines As List(Of IList(Of String)) = Nothing
            TableText(header, lines)
            Dim pages = Global.DevExpress.XtraPrinting.DocumentOutput.TablePages(header, lines, header.Select(Function(h, i) If(i = 0, 2.0!, 1.0!)).ToList(), header.Count > 6, 0)
            Global.DevExpress.XtraPrinting.DocumentOutput.ShowPreview(pages, Name, True)
        End Sub
    End Class

    Public Class PivotGridControlOptionsChartDataSource
        Public Property ProvideColumnCustomTotals As Boolean
        Public Property ProvideColumnGrandTotals As Boolean
        Public Property ProvideColumnTotals As Boolean
        Public Property ProvideDataByColumns As Boolean = True
        Public Property ProvideRowCustomTotals As Boolean
        Public Property ProvideRowGrandTotals As Boolean
        Public Property ProvideRowTotals As Boolean
    End Class
    Public Class PivotGridControlOptionsLayout
        Public Property AddNewGroups As Boolean
        Public ReadOnly Property Columns As New Global.DevExpress.XtraPivotGrid.PivotGridControlOptionsLayoutColumns()
    End Class
    Public Class PivotGridControlOptionsLayoutColumns
        Public Property StoreAllOptions As Boolean
    End Class
End Namespace
