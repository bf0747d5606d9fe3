' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Grid.ViewInfo), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Class GridHitInfo

        Public Sub New()
        End Sub

        Public ReadOnly Property HitPoint As New Global.DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfoHitPoint()
        Public Property RowHandle As Integer
    End Class

    Public Class GridHitInfoHitPoint
        Public Property X As Object
        Public Property Y As Object
    End Class

End Namespace
