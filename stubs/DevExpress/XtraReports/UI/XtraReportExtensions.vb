' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.

Namespace DevExpress.XtraReports.UI

    Public NotInheritable Class XtraReportExtensions
        Private Sub New()
        End Sub

        Public Shared Sub ShowRibbonPreviewDialog(ByVal report As XtraReport)
            report.ShowRibbonPreviewDialog()
        End Sub
    End Class

End Namespace
