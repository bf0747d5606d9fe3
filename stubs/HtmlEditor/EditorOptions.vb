' Stands in for the option objects of SpiceLogic's WinForms HTML editor (WinFormHtmlEditor.Options,
' .Options.FTPSettingsForRemoteResources and .SpellCheckOptions): designer code sets them and they keep the values.
Namespace SpiceLogic.WinHTMLEditor.WinForm

    Public Class EditorOptions
        Public Property ConvertFileUrlsToLocalPaths As Boolean
        Public Property CustomDOCTYPE As String
        Public Property FooterTagNavigatorFont As Font
        Public Property FooterTagNavigatorTextColor As Color
        Public ReadOnly Property FTPSettingsForRemoteResources As New FtpSettings()
    End Class

    Public Class FtpSettings
        Public Property Host As String
        Public Property Password As String
        Public Property RemoteFolderPath As String
        Public Property UrlOfTheRemoteFolderPath As String
        Public Property UserName As String
    End Class

    Public Class SpellCheckOptions
        Public Property CurlyUnderlineImageFilePath As String
        Public Property DictionaryFilePath As String
        Public Property FireInlineSpellCheckingOnKeyStroke As Boolean
        Public Property UserDictionaryFilePath As String
        Public Property WaitAlertMessage As String
    End Class

End Namespace
