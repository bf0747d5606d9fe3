' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class TileControl
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowDrag As Boolean = True
        Public ReadOnly Property AppearanceItem As New Global.DevExpress.XtraEditors.TileControlAppearanceItem()
        Public ReadOnly Property Groups As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.TileGroup)
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer
        Public Property ItemPadding As Global.System.Windows.Forms.Padding
        Public Property ItemSize As Integer
        Public Property MaxId As Integer
        Public Property RowCount As Integer
        Public Property ScrollMode As Global.DevExpress.XtraEditors.TileControlScrollMode
        Public Property SelectedItem As Object
        Public Property VerticalContentAlignment As Global.DevExpress.Utils.VertAlignment
    End Class

    Public Class TileControlAppearanceItem
        Public ReadOnly Property Normal As New Global.DevExpress.Utils.AppearanceObject()
    End Class

End Namespace
