' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' A report: bands with controls over a data source; CreateDocument computes its pages (ReportEngine.vb),
' which the preview window shows, the printer prints and ExportToHtml writes.

Namespace DevExpress.XtraReports.UI

    Public Class XtraReport
        Inherits Global.DevExpress.XtraReports.UI.XtraReportBase

        Public Sub New()
        End Sub

        Public Property Bookmark As String = ""
        Public ReadOnly Property CalculatedFields As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.UI.CalculatedField)
        Public ReadOnly Property CrossBandControls As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property DataSource As Object
        Public ReadOnly Property DesignerOptions As New Global.DevExpress.XtraReports.UI.XtraReportDesignerOptions()
        Public Property FilterString As String = ""
        Public ReadOnly Property FormattingRuleSheet As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.UI.FormattingRule)
        Public Property Landscape As Boolean
        Public Property Margins As Global.System.Drawing.Printing.Margins = New Global.System.Drawing.Printing.Margins(100, 100, 100, 100)
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        ' The pages CreateDocument computed (pages of another report may be added to them).
        Public ReadOnly Property Pages As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraPrinting.Page)
        Public Property PaperKind As Global.System.Drawing.Printing.PaperKind = Global.System.Drawing.Printing.PaperKind.Letter
        Public ReadOnly Property Parameters As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.Parameters.Parameter)
        Public Property PrintingSystem As Global.DevExpress.XtraPrinting.PrintingSystem = New Global.DevExpress.XtraPrinting.PrintingSystem()
        Public Property ReportUnit As Global.DevExpress.XtraReports.UI.ReportUnit
        Public Property ScriptLanguage As Global.DevExpress.XtraReports.ScriptLanguage
        ''' <summary>
        ''' Defaults to False in this stub, unlike DevExpress, where it defaults to True.
        ''' </summary>
        Public Property ShowPrintMarginsWarning As Boolean
        Public Property Version As String = ""
        Public Property Watermark As Global.DevExpress.XtraReports.UI.XRWatermark = New Global.DevExpress.XtraReports.UI.XRWatermark()
        Public Property XmlDataPath As String = ""

        Private _documentCreated As Boolean

        ' Computes the pages from the bands and the data (every call computes them anew).
        Public Sub CreateDocument(Optional ByVal buildPagesInBackground As Boolean = False)
            ' buildPagesInBackground is ignored, so the pages are always computed before this
            ' returns, unlike DevExpress, where True builds them on a background thread.
            Dim source = DataSource
            If source Is Nothing AndAlso Not String.IsNullOrEmpty(XmlDataPath) AndAlso Global.System.IO.File.Exists(XmlDataPath) Then
                Dim ds As New DataSet()
                ds.ReadXml(XmlDataPath)
                DataSource = ds
            End If
            Pages.Clear()
            Pages.AddRange(ReportEngine.CreatePages(Me))
            DataSource = source
            _documentCreated = True
        End Sub

        Private Function Title() As String
            Return If(String.IsNullOrEmpty(Name), Me.GetType().Name, Name)
        End Function

        Private Sub EnsureDocument()
            If Not _documentCreated Then CreateDocument()
        End Sub

        Public Sub ShowPreviewDialog()
            EnsureDocument()
            Global.DevExpress.XtraPrinting.DocumentOutput.ShowPreview(Pages, Title(), True)
        End Sub

        ''' <summary>
        ''' Opens the same window as ShowPreviewDialog in this stub, unlike DevExpress, where this
        ''' opens the ribbon-style preview.
        ''' </summary>
        Public Sub ShowRibbonPreviewDialog()
            EnsureDocument()
            Global.DevExpress.XtraPrinting.DocumentOutput.ShowPreview(Pages, Title(), True)
        End Sub

        Public Sub Print(Optional ByVal printerName As String = "")
            EnsureDocument()
            Global.DevExpress.XtraPrinting.DocumentOutput.Print(Pages, printerName, False)
        End Sub

        Public Sub PrintDialog()
            EnsureDocument()
            Global.DevExpress.XtraPrinting.DocumentOutput.Print(Pages, Nothing, True)
        End Sub

        ' An HTML file holding the computed pages.
        Public Sub ExportToHtml(ByVal path As String)
            EnsureDocument()
            Global.DevExpress.XtraPrinting.DocumentOutput.ExportHtml(Pages, path, Title())
        End Sub

        ' The bands and controls as an XML layout file (.repx).
        Public Sub SaveLayout(ByVal fileName As String)
            ReportLayout.Save(Me, fileName)
        End Sub

        ' The layout file last loaded (the designer saves back to it).
        Friend LayoutFile As String

        Public Sub LoadLayout(ByVal fileName As String)
            ReportLayout.Load(Me, fileName)
            LayoutFile = fileName
            _documentCreated = False
        End Sub
    End Class

    Public Class XtraReportDesignerOptions
        Public Property ShowPrintingWarnings As Boolean
    End Class

End Namespace
