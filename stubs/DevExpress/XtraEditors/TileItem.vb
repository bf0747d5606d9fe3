' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class TileItem
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property BackgroundImage As Global.System.Drawing.Image
        Public Property CurrentFrameIndex As Integer
        Public ReadOnly Property Elements As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.TileItemElement)
        ''' <summary>
        ''' Only stored; unlike a DevExpress tile, this class never steps through Frames at this
        ''' interval.
        ''' </summary>
        Public Property FrameAnimationInterval As Integer
        Public ReadOnly Property Frames As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.TileItemFrame)
        Public Property Id As Integer
        Public Property ItemSize As Global.DevExpress.XtraEditors.TileItemSize
        Public Property Name As String = ""
    End Class

End Namespace
