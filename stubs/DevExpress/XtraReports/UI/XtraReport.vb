' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class XtraReport
        Inherits Global.DevExpress.XtraReports.UI.XtraReportBase

        Public Sub New()
        End Sub

        Public Property Bookmark As String = ""
        Public ReadOnly Property CalculatedFields As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Function CreateDocument(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property CrossBandControls As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property DataSource As Object
        Public ReadOnly Property DesignerOptions As New Global.DevExpress.XtraReports.UI.XtraReportDesignerOptions()
        Public Function ExportToHtml(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property FilterString As String = ""
        Public ReadOnly Property FormattingRuleSheet As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property Landscape As Boolean
        Public Function LoadLayout(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property Margins As Global.System.Drawing.Printing.Margins
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        Public ReadOnly Property Pages As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property PaperKind As Global.System.Drawing.Printing.PaperKind
        Public ReadOnly Property Parameters As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.Parameters.Parameter)
        Public Function Print(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function PrintDialog(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property PrintingSystem As Global.DevExpress.XtraPrinting.PrintingSystem
        Public Property ReportUnit As Global.DevExpress.XtraReports.UI.ReportUnit
        Public Function SaveLayout(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property ScriptLanguage As Global.DevExpress.XtraReports.ScriptLanguage
        Public Function ShowPreviewDialog(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property ShowPrintMarginsWarning As Boolean
        Public Function ShowRibbonPreviewDialog(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property Version As String = ""
        Public Property Watermark As Global.DevExpress.XtraReports.UI.XRWatermark = New Global.DevExpress.XtraReports.UI.XRWatermark()
        Public Property XmlDataPath As String = ""
    End Class

    Public Class XtraReportDesignerOptions
        Public Property ShowPrintingWarnings As Boolean
    End Class

End Namespace
