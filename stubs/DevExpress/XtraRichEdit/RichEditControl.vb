' Stand-in for the DevExpress WinForms suite (DevExpress.XtraRichEdit), built on System.Windows.Forms.
' A rich text editor on a RichTextBox: HtmlText shows HTML as formatted text (through RTF) (paragraphs, line breaks,
' bold, italic, underline) and gives the edited text back as HTML; Modified tells of unsaved edits; pasting
' can be switched off through Options.Behavior.Paste.

Namespace DevExpress.XtraRichEdit

    ''' <summary>
    ''' A RichTextBox whose HtmlText property converts HTML to and from RTF by hand, keeping only
    ''' paragraphs, line breaks, bold, italic and underline. Unlike this stub, DevExpress's
    ''' RichEditControl does not derive from RichTextBox and keeps its own document model, with full
    ''' HTML import and export.
    ''' </summary>
    Public Class RichEditControl
        Inherits Global.System.Windows.Forms.RichTextBox
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' The HTML last set, handed back unchanged until the text is edited.
        Private _html As String = ""
        Private _htmlCurrent As Boolean
        Private _loading As Boolean

        Public Event HtmlTextChanged As Global.System.EventHandler

        Public Property HtmlText As String
            Get
                ' Until the text is edited, this returns the last HTML that was set, character for
                ' character. DevExpress instead builds the HTML from its document on every read.
                If _htmlCurrent Then Return _html
                Return ToHtml()
            End Get
            Set(ByVal value As String)
                _loading = True
                Try
                    LoadHtml(If(value, ""))
                Finally
                    _loading = False
                End Try
                _html = If(value, "")
                _htmlCurrent = True
                RaiseEvent HtmlTextChanged(Me, Global.System.EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnTextChanged(e)
            If _loading Then Return
            _htmlCurrent = False
            RaiseEvent HtmlTextChanged(Me, Global.System.EventArgs.Empty)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Global.System.Windows.Forms.Message, ByVal keyData As Global.System.Windows.Forms.Keys) As Boolean
            ' Only the Ctrl+V and Shift+Insert keystrokes are blocked here, whereas DevExpress's
            ' Paste option turns off the paste command itself.
            If Options.Behavior.Paste = DocumentCapability.Disabled AndAlso (keyData = (Keys.Control Or Keys.V) OrElse keyData = (Keys.Shift Or Keys.Insert)) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ' Reads the HTML's text and simple formatting; block tags start new lines, head, style and
        ' script content is skipped.
        Private Sub LoadHtml(ByVal html As String)
            Dim doc As New Global.System.Text.StringBuilder()
            doc.Append("{\rtf1\ansi\deff0{\fonttbl{\f0 ").Append(Font.FontFamily.Name).Append(";}}\f0\fs").Append(CInt(Font.SizeInPoints * 2)).Append(" ")
            Dim bold = 0, italic = 0, underline = 0, skip = 0
            Dim pos = 0
            Dim atLineStart = True
            Dim tagPattern As New Global.System.Text.RegularExpressions.Regex("<(/?)([a-zA-Z0-9]+)[^>]*?(/?)>|<!--.*?-->", Global.System.Text.RegularExpressions.RegexOptions.Singleline)
            Dim append = Sub(text As String)
                             If text.Length = 0 OrElse skip > 0 Then Return
                             doc.Append(If(bold > 0, "\b ", "\b0 ")).Append(If(italic > 0, "\i ", "\i0 ")).Append(If(underline > 0, "\ul ", "\ulnone "))
                             For Each ch In text
                                 Select Case ch
                                     Case "\"c, "{"c, "}"c : doc.Append("\"c).Append(ch)
                                     Case ControlChars.Lf : doc.Append("\par ")
                                     Case Else
                                         If AscW(ch) > 127 Then doc.Append("\u").Append(AscW(ch)).Append("?") Else doc.Append(ch)
                                 End Select
                             Next
                             atLineStart = text.EndsWith(vbLf)
                         End Sub
            Dim paragraphEnd = Sub()
                                   If Not atLineStart Then append(vbLf)
                               End Sub
            For Each m As Global.System.Text.RegularExpressions.Match In tagPattern.Matches(html)
                Dim between = html.Substring(pos, m.Index - pos)
                append(Net.WebUtility.HtmlDecode(Global.System.Text.RegularExpressions.Regex.Replace(between, "\s+", " ")))
                pos = m.Index + m.Length
                If m.Value.StartsWith("<!--") Then Continue For
                Dim closing = m.Groups(1).Value = "/"
                Dim delta = If(closing, -1, 1)
                Select Case m.Groups(2).Value.ToLowerInvariant()
                    Case "b", "strong" : bold = Math.Max(0, bold + delta)
                    Case "i", "em" : italic = Math.Max(0, italic + delta)
                    Case "u" : underline = Math.Max(0, underline + delta)
                    Case "head", "style", "script", "title" : skip = Math.Max(0, skip + delta)
                    Case "br" : append(vbLf)
                    Case "p", "div", "li", "tr", "h1", "h2", "h3", "h4", "h5", "h6"
                        If closing Then paragraphEnd()
                End Select
            Next
            append(Net.WebUtility.HtmlDecode(Global.System.Text.RegularExpressions.Regex.Replace(html.Substring(pos), "\s+", " ")))
            Dim body = doc.ToString()
            If body.EndsWith("\par ") Then body = body.Substring(0, body.Length - 5)
            Me.Rtf = body & "}"
        End Sub

        ' The text as HTML: a paragraph per line, runs in bold, italic or underline tagged.
        Private Function ToHtml() As String
            Dim sb As New Global.System.Text.StringBuilder("<html><body>")
            Dim keepStart = SelectionStart, keepLength = SelectionLength
            Dim lineStart = 0
            For Each line In Text.Split(ControlChars.Lf)
                sb.Append("<p>")
                Dim i = 0
                While i < line.Length
                    Me.Select(lineStart + i, 1)
                    Dim f = SelectionFont
                    Dim j = i + 1
                    While j < line.Length
                        Me.Select(lineStart + j, 1)
                        If Not Object.Equals(SelectionFont, f) Then Exit While
                        j += 1
                    End While
                    Dim run = Net.WebUtility.HtmlEncode(line.Substring(i, j - i))
                    If f IsNot Nothing AndAlso f.Underline Then run = "<u>" & run & "</u>"
                    If f IsNot Nothing AndAlso f.Italic Then run = "<i>" & run & "</i>"
                    If f IsNot Nothing AndAlso f.Bold Then run = "<b>" & run & "</b>"
                    sb.Append(run)
                    i = j
                End While
                sb.Append("</p>")
                lineStart += line.Length + 1
            Next
            Me.Select(keepStart, keepLength)
            Return sb.Append("</body></html>").ToString()
        End Function
        Public Property MenuManager As Object
        Public ReadOnly Property Options As New Global.DevExpress.XtraRichEdit.RichEditControlOptions()
    End Class

    Public Class RichEditControlOptions
        Public ReadOnly Property Behavior As New Global.DevExpress.XtraRichEdit.RichEditControlOptionsBehavior()
        ''' <summary>
        ''' The DocumentSaveOptions, Fields and MailMerge settings are stored, but nothing in this
        ''' stub reads them, so unlike in DevExpress they have no effect.
        ''' </summary>
        Public ReadOnly Property DocumentSaveOptions As New Global.DevExpress.XtraRichEdit.RichEditControlOptionsDocumentSaveOptions()
        Public ReadOnly Property Fields As New Global.DevExpress.XtraRichEdit.RichEditControlOptionsFields()
        Public ReadOnly Property MailMerge As New Global.DevExpress.XtraRichEdit.RichEditControlOptionsMailMerge()
    End Class

    Public Class RichEditControlOptionsBehavior
        Public Property Paste As Global.DevExpress.XtraRichEdit.DocumentCapability
    End Class

    Public Class RichEditControlOptionsDocumentSaveOptions
        Public Property CurrentFormat As Global.DevExpress.XtraRichEdit.DocumentFormat
        Public Property DefaultFormat As Global.DevExpress.XtraRichEdit.DocumentFormat
    End Class

    Public Class RichEditControlOptionsFields
        Public Property UseCurrentCultureDateTimeFormat As Boolean
    End Class

    Public Class RichEditControlOptionsMailMerge
        Public Property KeepLastParagraph As Boolean
    End Class

End Namespace
