' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.UI), built on System.Windows.Forms.
' Finds the SchedulerControl the view navigator items work on: the first one on the form that shows the item, else on
' the form of its ribbon, else on the latest open form that has one.

Namespace DevExpress.XtraScheduler.UI

    Friend Module ViewNavigatorSupport

        Friend Function SchedulerOf(ByVal item As Global.DevExpress.XtraBars.BarItem, ByVal views As IEnumerable(Of ToolStripItem)) As Global.DevExpress.XtraScheduler.SchedulerControl
            Dim F As Form = Nothing
            For Each V As ToolStripItem In views
                Dim Strip As ToolStrip = V.GetCurrentParent()
                Do While TypeOf Strip Is ToolStripDropDown AndAlso CType(Strip, ToolStripDropDown).OwnerItem IsNot Nothing
                    Strip = CType(Strip, ToolStripDropDown).OwnerItem.GetCurrentParent()
                Loop
                If Strip IsNot Nothing Then F = Strip.FindForm()
                If F IsNot Nothing Then Exit For
            Next
            If F Is Nothing AndAlso TypeOf item.Owner Is Control Then F = CType(item.Owner, Control).FindForm()
            If F IsNot Nothing Then Return Find(F)
            For I As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                Dim Found As Global.DevExpress.XtraScheduler.SchedulerControl = Find(Application.OpenForms(I))
                If Found IsNot Nothing Then Return Found
            Next
            Return Nothing
        End Function

        Private Function Find(ByVal parent As Control) As Global.DevExpress.XtraScheduler.SchedulerControl
            For Each C As Control In parent.Controls
                If TypeOf C Is Global.DevExpress.XtraScheduler.SchedulerControl Then Return CType(C, Global.DevExpress.XtraScheduler.SchedulerControl)
                Dim Inner As Global.DevExpress.XtraScheduler.SchedulerControl = Find(C)
                If Inner IsNot Nothing Then Return Inner
            Next
            Return Nothing
        End Function

    End Module

End Namespace
