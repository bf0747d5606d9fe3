' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class GroupHeaderBand
        Inherits Global.DevExpress.XtraReports.UI.GroupBand

        Public Sub New()
        End Sub

        Public ReadOnly Property GroupFields As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.UI.GroupField)
    End Class

End Namespace
