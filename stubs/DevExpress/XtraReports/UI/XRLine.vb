' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class XRLine
        Inherits Global.DevExpress.XtraReports.UI.XRControl

        Public Sub New()
        End Sub

    End Class

End Namespace
