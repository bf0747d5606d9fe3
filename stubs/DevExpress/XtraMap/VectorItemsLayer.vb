' Stand-in for the DevExpress WinForms suite (DevExpress.XtraMap), built on System.Windows.Forms.
' A layer of map items (pushpins); the map redraws when items are added.

Namespace DevExpress.XtraMap

    Public Class VectorItemsLayer

        Friend Owner As MapControl

        Public Sub New()
            AddHandler Items.Changed, Sub(s, e)
                                          If Owner IsNot Nothing Then Owner.Invalidate()
                                      End Sub
        End Sub

        Public ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraMap.MapPushpin)
    End Class

End Namespace
