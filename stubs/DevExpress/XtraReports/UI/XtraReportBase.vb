' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class XtraReportBase
        Inherits Global.DevExpress.XtraReports.UI.Band

        Public Sub New()
        End Sub

        Public ReadOnly Property Bands As New Global.DevExpress.XtraReports.UI.XtraReportBaseBandsCollection()
        Public Property DataMember As String = ""
    End Class

    Public Class XtraReportBaseBandsCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.UI.Band)
        Public Function GetBandByType(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

End Namespace
