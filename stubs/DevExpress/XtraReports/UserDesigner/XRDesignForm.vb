' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UserDesigner), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UserDesigner

    Public Class XRDesignForm
        Inherits Global.System.Windows.Forms.Form

        Public Sub New()
        End Sub

        Public Function OpenReport(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

End Namespace
