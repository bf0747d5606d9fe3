' Stand-in for the DevExpress WinForms suite (DevExpress.XtraMap), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraMap

    Public Class MapPushpin

        Public Sub New()
        End Sub

        Public Property Image As Global.System.Drawing.Image
        Public Property Location As Global.DevExpress.XtraMap.GeoPoint = New Global.DevExpress.XtraMap.GeoPoint()
        Public Property ToolTipPattern As Object
    End Class

End Namespace
