' Stands in for SpiceLogic's WinForms HTML editor control (SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor):
' the page's HTML is edited as text in a text box, under the editor's two toolbars and above its footer bar.
Imports SpiceLogic.HtmlEditorControl.Domain.BOs
Imports SpiceLogic.HtmlEditorControl.Domain.BOs.EditorEventArgs

Namespace SpiceLogic.WinHTMLEditor.WinForm

    Public Class WinFormHtmlEditor
        Inherits UserControl

        Public Event HtmlChanged As EventHandler
        Public Event Pasting As EventHandler(Of PastingHtmlEventArgs)

        Private ReadOnly _source As HtmlSourceBox

        Public ReadOnly Property Toolbar1 As ToolStrip
        Public ReadOnly Property Toolbar2 As ToolStrip
        Public ReadOnly Property ToolbarFooter As ToolStrip
        Public ReadOnly Property Content As HtmlContent
        Public ReadOnly Property Options As EditorOptions
        Public ReadOnly Property SpellCheckOptions As SpellCheckOptions

        ' Set in designer code and kept as they are.
        Public Property BackgroundImagePath As String
        Public Property BaseUrl As String
        Public Property BodyColor As Color
        Public Property BodyCSSClassName As String
        Public Property BodyStyle As String
        Public Property Charset As String
        Public Property DefaultFontFamily As String
        Public Shadows Property DefaultForeColor As Color
        Public Property DocumentCSSFilePath As String
        Public Property DocumentTitle As String
        Public Property EditorContextMenuStrip As ContextMenuStrip
        Public Property HeaderStyleContent As String
        Public Property HeaderStyleContentElementID As String
        Public Property ScrollBarSetting As ScrollBarVisibility
        Public Property ToolbarContextMenuStrip As ContextMenuStrip
        Public Property z__ignore As Boolean
        Public Shadows Property HorizontalScroll As HScrollProperties
        Public Shadows Property VerticalScroll As VScrollProperties

        Public Sub New()
            _source = New HtmlSourceBox(Me)
            _source.Multiline = True
            _source.AcceptsReturn = True
            _source.AcceptsTab = True
            _source.ScrollBars = ScrollBars.Both
            _source.WordWrap = False
            _source.Dock = DockStyle.Fill
            Toolbar1 = New ToolStrip() With {.Dock = DockStyle.Top}
            Toolbar2 = New ToolStrip() With {.Dock = DockStyle.Top}
            ToolbarFooter = New ToolStrip() With {.Dock = DockStyle.Bottom}
            Content = New HtmlContent(Me)
            Options = New EditorOptions()
            SpellCheckOptions = New SpellCheckOptions()
            ' Docking runs from the last control added: Toolbar1 takes the top edge, Toolbar2 goes under it.
            Controls.Add(_source)
            Controls.Add(ToolbarFooter)
            Controls.Add(Toolbar2)
            Controls.Add(Toolbar1)
            AddHandler _source.TextChanged, Sub(sender, e) RaiseEvent HtmlChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The whole page.</summary>
        Public Property DocumentHtml As String
            Get
                Return _source.Text
            End Get
            Set(ByVal value As String)
                _source.Text = If(value, "")
            End Set
        End Property

        ''' <summary>What stands between the page's body tags (the whole text when it has no body).</summary>
        Public Property BodyHtml As String
            Get
                Dim start, length As Integer
                If Not FindBody(start, length) Then Return _source.Text
                Return _source.Text.Substring(start, length)
            End Get
            Set(ByVal value As String)
                Dim start, length As Integer
                If FindBody(start, length) Then
                    _source.Text = _source.Text.Substring(0, start) & value & _source.Text.Substring(start + length)
                Else
                    _source.Text = "<html><head></head><body>" & value & "</body></html>"
                End If
            End Set
        End Property

        ' Finds where the body's content starts in the page and how long it is.
        Friend Function FindBody(ByRef start As Integer, ByRef length As Integer) As Boolean
            Dim html As String = _source.Text
            Dim open As Integer = html.IndexOf("<body", StringComparison.OrdinalIgnoreCase)
            If open < 0 Then Return False
            Dim openEnd As Integer = html.IndexOf(">"c, open)
            Dim close As Integer = html.LastIndexOf("</body", StringComparison.OrdinalIgnoreCase)
            If openEnd < 0 OrElse close < openEnd Then Return False
            start = openEnd + 1
            length = close - start
            Return True
        End Function

        ' Puts html where the caret is when the caret is inside the body, otherwise at the body's end.
        Friend Sub Insert(ByVal html As String, ByVal selectInserted As Boolean)
            Dim start, length As Integer
            Dim at As Integer
            If FindBody(start, length) Then
                at = If(_source.SelectionStart >= start AndAlso _source.SelectionStart <= start + length, _source.SelectionStart, start + length)
            Else
                at = _source.Text.Length
            End If
            _source.Text = _source.Text.Substring(0, at) & html & _source.Text.Substring(at)
            If selectInserted Then
                _source.Select(at, html.Length)
            Else
                _source.Select(at + html.Length, 0)
            End If
        End Sub

        ' Asks the handlers of Pasting whether the clipboard may be pasted.
        Friend Function AllowPaste() As Boolean
            Dim e As New PastingHtmlEventArgs()
            RaiseEvent Pasting(Me, e)
            Return Not e.Cancel
        End Function

    End Class

    ' The text box holding the HTML; a paste goes through the editor's Pasting event first.
    Friend Class HtmlSourceBox
        Inherits TextBox

        Private Const WM_PASTE As Integer = &H302
        Private ReadOnly _editor As WinFormHtmlEditor
        Private _pasting As Boolean

        Public Sub New(ByVal editor As WinFormHtmlEditor)
            _editor = editor
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyData = (Keys.Control Or Keys.V) OrElse e.KeyData = (Keys.Shift Or Keys.Insert) Then
                e.Handled = True
                e.SuppressKeyPress = True
                If _editor.AllowPaste() Then
                    _pasting = True
                    Try
                        Paste()
                    Finally
                        _pasting = False
                    End Try
                End If
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ' A paste from the context menu.
        Protected Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = WM_PASTE AndAlso Not _pasting AndAlso Not _editor.AllowPaste() Then Return
            MyBase.WndProc(m)
        End Sub

    End Class

End Namespace
