' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' A link that prints a component: a grid's shown columns and rows as a table, any other control
' (a scheduler, a chart ...) as a picture of itself fitted to the page, under the page header lines.

Namespace DevExpress.XtraPrinting

    Public Class PrintableComponentLink
        Inherits Global.DevExpress.XtraPrinting.Link

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Public Sub New(ByVal printingSystem As Global.DevExpress.XtraPrinting.PrintingSystem)
            Me.New()
            PrintingSystemBase = printingSystem
        End Sub

        Public Property Component As Object
        Public Property PageHeaderFooter As Object = New Global.DevExpress.XtraPrinting.PageHeaderFooter()
        Public Event CreateDetailArea As Global.DevExpress.XtraPrinting.CreateAreaEventHandler

        Private ReadOnly _pages As New List(Of Page)
        Private _created As Boolean

        Public Sub CreateDocument()
            _pages.Clear()
            If PrintingSystemBase IsNot Nothing Then PrintingSystemBase.Begin()
            RaiseEvent CreateDetailArea(Me, New CreateAreaEventArgs())
            Dim size = If(Landscape, New SizeF(1100, 850), New SizeF(850, 1100))
            Dim area As New RectangleF(50, 50, size.Width - 100, size.Height - 100)
            Dim header = TryCast(PageHeaderFooter, PageHeaderFooter)
            Dim lines = If(header Is Nothing, New List(Of String), header.Header.Content.Select(Function(c) Convert.ToString(c)).ToList())
            Dim headerHeight = If(lines.Count > 0, 22.0!, 0.0!)
            Dim font As New Font("Arial", 8.25!)

            Dim grid = TryCast(Component, Global.DevExpress.XtraGrid.GridControl)
            Dim view = If(grid Is Nothing, Nothing, TryCast(grid.MainView, Global.DevExpress.XtraGrid.Views.Base.ColumnView))
            If view IsNot Nothing Then
                ' A grid prints only as a plain table of each visible row's display text under the
                ' column headings. Group rows, footers, cell appearances and the view's print
                ' options are not reproduced, unlike the grid's own printing in DevExpress.
                Dim cols = view.VisibleColumnsInOrder()
                Dim rows = Enumerable.Range(0, view.RowCount).Select(Function(h) DirectCast(cols.Select(Function(c) view.GetRowCellDisplayText(h, c)).ToList(), IList(Of String)))
                _pages.AddRange(DocumentOutput.TablePages(cols.Select(Function(c) If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption)).ToList(), rows, cols.Select(Function(c) CSng(Math.Max(20, c.Width))).ToList(), Landscape, headerHeight))
            Else
                ' Any other component prints as a screenshot of the control, shrunk to fit the
                ' page but never enlarged. DevExpress instead asks the component for its printable
                ' layout, so a scheduler or a chart prints as its own paged content rather than as
                ' a picture.
                Dim ctl = TryCast(Component, Control)
                Dim page As New Page(size)
                _pages.Add(page)
                If ctl IsNot Nothing AndAlso ctl.Width > 0 AndAlso ctl.Height > 0 Then
                    Dim bmp As New Bitmap(ctl.Width, ctl.Height)
                    ctl.DrawToBitmap(bmp, New Rectangle(0, 0, ctl.Width, ctl.Height))
                    Dim w = ctl.Width * 100.0! / 96.0!, h = ctl.Height * 100.0! / 96.0!
                    Dim k = Math.Min(1.0!, Math.Min(area.Width / w, (area.Height - headerHeight) / h))
                    page.Items.Add(New PageItem With {.Kind = PageItemKind.Image, .Bounds = New RectangleF(area.Left, area.Top + headerHeight, w * k, h * k), .Image = bmp})
                End If
            End If

            ' Header lines: left, centre and right, with the date and page numbers filled in.
            For n = 0 To _pages.Count - 1
                For i = 0 To Math.Min(lines.Count, 3) - 1
                    Dim text = lines(i).Replace("[Date Printed]", Date.Today.ToShortDateString()).Replace("[Time Printed]", Date.Now.ToShortTimeString()).Replace("[Page # of Pages #]", String.Format("{0} of {1}", n + 1, _pages.Count)).Replace("[Page #]", CStr(n + 1)).Replace("[Pages #]", CStr(_pages.Count))
                    Dim align = If(i = 0, TextAlignment.TopLeft, If(i = 1, TextAlignment.TopCenter, TextAlignment.TopRight))
                    _pages(n).Items.Add(New PageItem With {.Kind = PageItemKind.Text, .Bounds = New RectangleF(area.Left, area.Top - 10, area.Width, headerHeight + 10), .Text = text, .Font = font, .Alignment = align})
                Next
            Next
            If PrintingSystemBase IsNot Nothing Then
                PrintingSystemBase.Pages.Clear()
                PrintingSystemBase.Pages.AddRange(_pages)
            End If
            _created = True
        End Sub

        Public Sub ShowPreview()
            If Not _created Then CreateDocument()
            DocumentOutput.ShowPreview(_pages, "", False)
        End Sub

        Public Sub ShowPreviewDialog()
            If Not _created Then CreateDocument()
            DocumentOutput.ShowPreview(_pages, "", True)
        End Sub
    End Class

End Namespace
