' Stand-in for the DevExpress WinForms suite (DevExpress.XtraCharts), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraCharts

    Public Class SideBySideBarSeriesLabel

        Public Sub New()
        End Sub

        Public Property LineVisible As Boolean
    End Class

End Namespace
