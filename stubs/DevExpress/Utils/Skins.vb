' Stand-in for the DevExpress WinForms suite (DevExpress.Skins, DevExpress.UserSkins), built on System.Windows.Forms.
' The skin registry: the names of the skins a look-and-feel can be set to. The stand-in draws every skin
' the same way (plain WinForms); the names are what the program lists and stores.

Namespace DevExpress.Skins

    Public Class SkinContainer
        Public Sub New(ByVal skinName As String)
            Me.SkinName = skinName
        End Sub
        Public ReadOnly Property SkinName As String
    End Class

    Public NotInheritable Class SkinManager
        Private Sub New()
            For Each name As String In New String() {"DevExpress Style", "DevExpress Dark Style", "Office 2010 Blue", "Office 2010 Black", "Office 2010 Silver", "Seven Classic", "Blue", "Black"}
                Register(name)
            Next
        End Sub
        Public Shared ReadOnly Property [Default] As New SkinManager()
        Public ReadOnly Property Skins As New Global.DevExpress.Utils.DXCollection(Of SkinContainer)

        Friend Sub Register(ByVal name As String)
            For Each skin As SkinContainer In Skins
                If skin.SkinName = name Then Return
            Next
            Skins.Add(New SkinContainer(name))
        End Sub
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public NotInheritable Class BonusSkins
        Private Sub New()
        End Sub
        ' Adds the bonus skins to SkinManager.Default.Skins (once).
        Public Shared Sub Register()
            For Each name As String In New String() {"Money Twins", "Caramel", "Coffee", "Lilian", "Liquid Sky", "London Liquid Sky", "Glass Oceans", "Stardust", "iMaginary", "The Asphalt World", "Summer 2008", "Springtime", "Pumpkin", "Darkroom", "Foggy", "Seven", "Sharp", "McSkin", "High Contrast"}
                Global.DevExpress.Skins.SkinManager.Default.Register(name)
            Next
        End Sub
    End Class

End Namespace
