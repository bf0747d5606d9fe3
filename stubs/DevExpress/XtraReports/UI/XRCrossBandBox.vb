' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class XRCrossBandBox
        Inherits Global.DevExpress.XtraReports.UI.XRCrossBandControl

        Public Sub New()
        End Sub

        Public Property BorderWidth As Single
        Public Property EndBand As Global.DevExpress.XtraReports.UI.BottomMarginBand
        Public Property EndPointFloat As Global.DevExpress.Utils.PointFloat
        Public Property StartBand As Global.DevExpress.XtraReports.UI.ReportHeaderBand
        Public Property StartPointFloat As Global.DevExpress.Utils.PointFloat
    End Class

End Namespace
