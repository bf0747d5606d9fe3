' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.

Namespace DevExpress.Utils

    Public Class DXMouseEventArgs
        Inherits Global.System.Windows.Forms.MouseEventArgs

        Public Sub New(ByVal e As Global.System.Windows.Forms.MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
        End Sub

        Public Property Handled As Boolean

        Public Shared Function GetMouseArgs(ByVal e As Global.System.Windows.Forms.MouseEventArgs) As DXMouseEventArgs
            Dim dx = TryCast(e, DXMouseEventArgs)
            Return If(dx, New DXMouseEventArgs(e))
        End Function
    End Class

End Namespace
