' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a track bar: its range, ticks and labels.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemTrackBar
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItem

        Public Sub New()
            Maximum = 10
        End Sub

        Public Property AutoSize As Boolean
        Public ReadOnly Property LabelAppearance As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Labels As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Repository.TrackBarLabel)
        Public Property Minimum As Integer
        Public Property ShowLabels As Boolean
        Public Property ShowValueToolTip As Boolean
        Public Property TickFrequency As Integer = 1
        Public Property TickStyle As Global.System.Windows.Forms.TickStyle = Global.System.Windows.Forms.TickStyle.BottomRight
    End Class

End Namespace
