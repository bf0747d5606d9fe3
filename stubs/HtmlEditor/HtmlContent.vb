' Stands in for the content object of SpiceLogic's WinForms HTML editor (WinFormHtmlEditor.Content): it changes
' the page held by the editor.

Namespace SpiceLogic.WinHTMLEditor.WinForm

    Public Class HtmlContent

        Private ReadOnly _editor As WinFormHtmlEditor

        Friend Sub New(ByVal editor As WinFormHtmlEditor)
            _editor = editor
        End Sub

        ''' <summary>Makes the body the given plain text.</summary>
        Public Sub SetBodyText(ByVal text As String)
            _editor.BodyHtml = Net.WebUtility.HtmlEncode(If(text, ""))
        End Sub

        ''' <summary>Inserts plain text at the caret.</summary>
        Public Sub InsertText(ByVal text As String)
            _editor.Insert(Net.WebUtility.HtmlEncode(If(text, "")), False)
        End Sub

        ''' <summary>Inserts HTML at the caret, selecting it when selectInserted is True.</summary>
        Public Sub InsertHtml(ByVal html As String, ByVal selectInserted As Boolean)
            _editor.Insert(If(html, ""), selectInserted)
        End Sub

    End Class

End Namespace
