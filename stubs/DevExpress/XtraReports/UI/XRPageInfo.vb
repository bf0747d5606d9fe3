' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class XRPageInfo
        Inherits Global.DevExpress.XtraReports.UI.XRLabel

        Public Sub New()
        End Sub

        Public Property Format As String = ""
        Public Property PageInfo As Global.DevExpress.XtraPrinting.PageInfo
    End Class

End Namespace
