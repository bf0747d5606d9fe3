' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class SchedulerMenuItem

        Public Sub New()
        End Sub

        Public Sub New(ByVal caption As String, ByVal click As Global.System.EventHandler, ByVal image As Global.System.Drawing.Image)
            Me.Caption = caption
            Me.Image = image
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub

        Public Property Caption As String
        Public Property Image As Global.System.Drawing.Image
        Public Event Click As Global.System.EventHandler

        Public Property BeginGroup As Boolean

        ' The id of one of the control's own items (RemoveMenuItem finds it by this); none for the program's items.
        Friend Property Id As Global.System.Nullable(Of Global.DevExpress.XtraScheduler.SchedulerMenuItemId)

        Friend Sub PerformClick()
            RaiseEvent Click(Me, Global.System.EventArgs.Empty)
        End Sub
    End Class

End Namespace
