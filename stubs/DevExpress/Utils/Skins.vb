' Stand-in for the DevExpress WinForms suite (DevExpress.Skins, DevExpress.UserSkins), built on System.Windows.Forms.
' The stand-in draws plain WinForms controls: the skin list holds names only.

Namespace DevExpress.Skins

    Public Class SkinContainer
        Public Sub New(ByVal skinName As String)
            Me.SkinName = skinName
        End Sub

        Public ReadOnly Property SkinName As String
    End Class

    Public NotInheritable Class SkinManager
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property [Default] As New SkinManager()

        Public ReadOnly Property Skins As New Global.DevExpress.Utils.DXCollection(Of SkinContainer)
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public NotInheritable Class BonusSkins
        Private Sub New()
        End Sub

        Public Shared Sub Register()
        End Sub
    End Class

End Namespace
