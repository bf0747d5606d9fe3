' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Card), built on System.Windows.Forms.
' A card view, shown and worked as a GridView (one row per card).

Namespace DevExpress.XtraGrid.Views.Card

    Public Class CardView
        Inherits Global.DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New()
        End Sub

        Public Property CardCaptionFormat As String = ""
        Public Property FocusedCardTopFieldIndex As Integer
        Public Property VertScrollVisibility As Global.DevExpress.XtraGrid.Views.Base.ScrollVisibility

        ' Cards show as grid rows here, always open; collapsing and expanding change nothing.
        Public Sub CollapseAll()
        End Sub

        Public Sub ExpandAll()
        End Sub

        Public Sub ExpandCard(ByVal rowHandle As Integer)
        End Sub

        Public Sub Focus()
            If GridControl IsNot Nothing Then GridControl.Focus()
        End Sub
    End Class

End Namespace
