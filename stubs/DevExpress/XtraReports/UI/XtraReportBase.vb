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
        ' The first band of the given type or of a type derived from it.
        Public Function GetBandByType(ByVal bandType As Global.System.Type) As Global.DevExpress.XtraReports.UI.Band
            Return Me.FirstOrDefault(Function(b) b IsNot Nothing AndAlso bandType.IsInstanceOfType(b))
        End Function
    End Class

End Namespace
