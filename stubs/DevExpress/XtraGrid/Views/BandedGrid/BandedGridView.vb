' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.BandedGrid), built on System.Windows.Forms.
' A grid view whose columns sit in bands: it shows as a GridView with the band captions above the columns,
' the columns ordered band by band.

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class BandedGridView
        Inherits Global.DevExpress.XtraGrid.Views.Grid.GridView

        Public Sub New()
        End Sub

        Public ReadOnly Property Bands As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Views.BandedGrid.GridBand)

        ' Leaf bands in display order (a band with children shows through them).
        Friend Function VisibleBandsInOrder() As List(Of GridBand)
            Dim result As New List(Of GridBand)
            Dim walk As Action(Of IEnumerable(Of GridBand)) = Nothing
            walk = Sub(bands)
                       For Each b In bands.Where(Function(x) x IsNot Nothing AndAlso x.Visible).Select(Function(x, i) New With {.Band = x, .Pos = i}).OrderBy(Function(x) If(x.Band.VisibleIndex < 0, Integer.MaxValue, x.Band.VisibleIndex)).ThenBy(Function(x) x.Pos).Select(Function(x) x.Band)
                           If b.Children.Count > 0 Then walk(b.Children) Else result.Add(b)
                       Next
                   End Sub
            walk(Bands)
            Return result
        End Function

        Friend Function BandColumns(ByVal band As GridBand) As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
            Return band.Columns.Where(Function(c) c IsNot Nothing).ToList()
        End Function

        ' Columns show band by band, in each band in the order they were added; hidden bands hide theirs.
        Friend Overrides Function VisibleColumnsInOrder() As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
            If Bands.Count = 0 Then Return MyBase.VisibleColumnsInOrder()
            Dim result As New List(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
            For Each b In VisibleBandsInOrder()
                result.AddRange(b.Columns.Where(Function(c) c IsNot Nothing AndAlso c.Visible AndAlso Columns.Contains(c)))
            Next
            Return result
        End Function
    End Class

End Namespace
