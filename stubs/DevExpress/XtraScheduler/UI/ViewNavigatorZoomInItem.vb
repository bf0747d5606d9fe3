' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. A click works on the SchedulerControl of
' the form the item's bar is on (ViewNavigatorSupport.vb).

Namespace DevExpress.XtraScheduler.UI

    Public Class ViewNavigatorZoomInItem
        Inherits Global.DevExpress.XtraBars.BarButtonItem

        Public Sub New()
        End Sub

        Public Overrides Sub PerformClick()
            MyBase.PerformClick()
            Dim S As Global.DevExpress.XtraScheduler.SchedulerControl = ViewNavigatorSupport.SchedulerOf(Me, Views())
            If S IsNot Nothing Then S.Zoom(1)
        End Sub
    End Class

End Namespace
