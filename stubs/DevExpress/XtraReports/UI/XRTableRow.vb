' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class XRTableRow
        Inherits Global.DevExpress.XtraReports.UI.XRControl

        Public Sub New()
        End Sub

        Public ReadOnly Property Cells As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.UI.XRTableCell)
    End Class

End Namespace
