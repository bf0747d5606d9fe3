' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid), built on System.Windows.Forms.
' A panel that holds a grid (added to Panel1) and can show a second view of the same rows below it
' (ShowSplitView/HideSplitView), on a horizontal SplitContainer.

Namespace DevExpress.XtraGrid

    Public Class GridSplitContainer
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Private ReadOnly _split As New SplitContainer() With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal, .Panel2Collapsed = True}
        Private _splitGrid As GridControl

        Public Sub New()
            Controls.Add(_split)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Grid As Global.DevExpress.XtraGrid.GridControl

        Public ReadOnly Property Panel1 As Global.System.Windows.Forms.Panel
            Get
                Return _split.Panel1
            End Get
        End Property

        Public ReadOnly Property IsSplitViewVisible As Boolean
            Get
                Return _splitGrid IsNot Nothing
            End Get
        End Property

        ' A second grid on the same data source, with a view that has the same columns.
        Public Sub ShowSplitView()
            If _splitGrid IsNot Nothing OrElse Grid Is Nothing Then Return
            Dim source = TryCast(Grid.MainView, Global.DevExpress.XtraGrid.Views.Base.ColumnView)
            _splitGrid = New GridControl() With {.Dock = DockStyle.Fill}
            ' The split grid always gets a plain GridView, whatever the main view's type. Only the
            ' column fields, captions, widths, editors, formats, unbound settings and two options
            ' are copied. DevExpress builds the split view as a copy of the main view with all its
            ' settings.
            Dim view As New Global.DevExpress.XtraGrid.Views.Grid.GridView()
            view.BeginUpdate()
            If source IsNot Nothing Then
                For Each c In source.Columns
                    If c Is Nothing Then Continue For
                    Dim copy As New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = c.FieldName, .Caption = c.Caption, .Name = c.Name, .Width = c.Width, .ColumnEdit = c.ColumnEdit, .UnboundExpression = c.UnboundExpression, .UnboundType = c.UnboundType}
                    copy.DisplayFormat.FormatString = c.DisplayFormat.FormatString
                    copy.DisplayFormat.FormatType = c.DisplayFormat.FormatType
                    view.Columns.Add(copy)
                    If c.Visible Then copy.VisibleIndex = c.VisibleIndex
                Next
                view.OptionsBehavior.Editable = source.OptionsBehavior.Editable
                view.OptionsView.ShowAutoFilterRow = source.OptionsView.ShowAutoFilterRow
            End If
            view.GridControl = _splitGrid
            _splitGrid.MainView = view
            _splitGrid.DataSource = Grid.DataSource
            _splitGrid.DataMember = Grid.DataMember
            view.EndUpdate()
            _split.Panel2.Controls.Add(_splitGrid)
            _split.Panel2Collapsed = False
            _split.SplitterDistance = Math.Max(20, _split.Height \ 2)
        End Sub

        Public Sub HideSplitView()
            If _splitGrid Is Nothing Then Return
            _split.Panel2Collapsed = True
            _split.Panel2.Controls.Remove(_splitGrid)
            _splitGrid.Dispose()
            _splitGrid = Nothing
        End Sub
    End Class

End Namespace
