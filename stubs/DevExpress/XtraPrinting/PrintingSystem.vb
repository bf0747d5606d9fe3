' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' A printing system: pictures drawn on its Graph between Begin and End (with page breaks between them)
' become pages, which PreviewFormEx shows; links added to it print through it.

Namespace DevExpress.XtraPrinting

    Public Class PrintingSystem
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
            Graph = New BrickGraphics(Me)
            PreviewFormEx = New PrintingSystemPreviewFormEx(Me)
        End Sub

        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' What was drawn since Begin: each brick with the number of the page it falls on.
        Friend ReadOnly Bricks As New List(Of KeyValuePair(Of Integer, PageItem))
        Private _pageIndex As Integer

        ' The pages of the last document created through this system (by End or by a link).
        Friend ReadOnly Property Pages As New List(Of Page)

        Public Sub Begin()
            Bricks.Clear()
            Pages.Clear()
            _pageIndex = 0
        End Sub

        Public ReadOnly Property Document As New Global.DevExpress.XtraPrinting.PrintingSystemDocument()

        Public Sub [End]()
            BuildPages()
        End Sub

        Public ReadOnly Property Graph As Global.DevExpress.XtraPrinting.BrickGraphics

        ' Whatever is drawn after a break goes on a new page.
        Public Sub InsertPageBreak(ByVal pos As Single)
            If Bricks.Any(Function(b) b.Key = _pageIndex) Then _pageIndex += 1
        End Sub

        Friend Sub AddBrick(ByVal item As PageItem)
            Bricks.Add(New KeyValuePair(Of Integer, PageItem)(_pageIndex, item))
        End Sub

        Friend Function PageSize() As SizeF
            Return If(PageSettings.Landscape, New SizeF(1100, 850), New SizeF(850, 1100))
        End Function

        ' Lays the bricks out: each page's bricks from its top margin down, scaled to the page width
        ' when the document fits to one page across (pixels are taken at 96 per inch).
        Friend Sub BuildPages()
            Pages.Clear()
            Dim size = PageSize()
            Dim left = PageSettings.LeftMargin, right = PageSettings.RightMargin
            Dim width = size.Width - left - right
            For Each group In Bricks.GroupBy(Function(b) b.Key).OrderBy(Function(g) g.Key)
                Dim page As New Page(size)
                Dim items = group.Select(Function(b) b.Value).ToList()
                Dim top = items.Min(Function(i) i.Bounds.Top)
                Dim k = 100.0! / 96.0!
                Dim widest = items.Max(Function(i) i.Bounds.Right) * k
                If Document.AutoFitToPagesWidth > 0 AndAlso widest > width Then k *= width / widest
                For Each i In items
                    Dim placed = i.Clone(0, 0)
                    placed.Bounds = New RectangleF(left + i.Bounds.X * k, 100 + (i.Bounds.Y - top) * k, i.Bounds.Width * k, i.Bounds.Height * k)
                    page.Items.Add(placed)
                Next
                Pages.Add(page)
            Next
        End Sub

        Public ReadOnly Property Links As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public ReadOnly Property PageSettings As New Global.DevExpress.XtraPrinting.PrintingSystemPageSettings()
        Public ReadOnly Property PreviewFormEx As Global.DevExpress.XtraPrinting.PrintingSystemPreviewFormEx
        Public Property ShowMarginsWarning As Boolean
    End Class

    Public Class PrintingSystemDocument
        Public Property AutoFitToPagesWidth As Integer
    End Class

    Public Class PrintingSystemPageSettings
        Public Property Landscape As Boolean
        Public Property LeftMargin As Integer = 100
        Public Property RightMargin As Integer = 100
    End Class

    Public Class PrintingSystemPreviewFormEx
        Private ReadOnly _system As PrintingSystem

        Friend Sub New(ByVal system As PrintingSystem)
            _system = system
        End Sub

        ' Shows the system's pages in a preview window.
        Public Sub Show()
            If _system.Bricks.Count > 0 Then _system.BuildPages()
            DocumentOutput.ShowPreview(_system.Pages, "", False)
        End Sub
    End Class

End Namespace
