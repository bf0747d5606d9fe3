' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemTrackBar
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItem

        Public Sub New()
        End Sub

        Public Property AutoSize As Boolean
        Public ReadOnly Property LabelAppearance As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Labels As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Repository.TrackBarLabel)
        Public Property Minimum As Integer
        Public Property ShowLabels As Boolean
        Public Property ShowValueToolTip As Boolean
        Public Property TickFrequency As Integer
        Public Property TickStyle As Global.System.Windows.Forms.TickStyle
    End Class

End Namespace
