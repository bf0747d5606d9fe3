' Stands in for Vintasoft.Twain.TwainGlobalSettings (VintaSoft's TWAIN library): the library-wide settings.
Namespace Vintasoft.Twain

    Public Class TwainGlobalSettings

        ''' <summary>
        ''' The stand-in has nothing to unlock: it takes no key and checks nothing.
        ''' </summary>
        Public Sub Register(ByVal userName As String, ByVal userEmail As String, ByVal registrationCode As String)
        End Sub

    End Class

End Namespace
