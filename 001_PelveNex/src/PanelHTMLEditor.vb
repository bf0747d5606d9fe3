' Wraps an HTML editor control in a panel and re-raises its change and validation events as the
' panel's own HTMLChanged and ValidateHTMLControl events. When WarnOnPaste is set, each paste
' first asks the user for confirmation. The image button passes the editor to FormImages before
' showing that form.
Imports General
Imports SpiceLogic.HtmlEditorControl.Domain.BOs
Public Class PanelHTMLEditor
    ''' <summary>
    ''' This defaults to True, so every paste prompts unless a caller turns it off.
    ''' </summary>
    Public Property WarnOnPaste As Boolean = True
    Public Event HTMLChanged()
    Public Event ValidateHTMLControl()
    Public Sub New()

        InitializeComponent()
        ' The underline image is expected in the application's startup folder.
        HtmlEditor.SpellCheckOptions.CurlyUnderlineImageFilePath = Application.StartupPath + "/curly_underline_for_spell_checker.gif"
    End Sub
    Private Sub HTMLEditor_HtmlChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HtmlEditor.HtmlChanged
        RaiseEvent HTMLChanged()
    End Sub


    Private Sub AddImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddImage.Click
        ' The editor is assigned before Show and RefreshImages so that the form works against this
        ' panel's editor.
        FormImages.HTMLControl = HtmlEditor
        FormImages.Show()
        FormImages.RefreshImages()
    End Sub

    Private Sub HtmlEditor_Pasting(ByVal sender As Object, ByVal e As SpiceLogic.HtmlEditorControl.Domain.BOs.EditorEventArgs.PastingHtmlEventArgs) Handles HtmlEditor.Pasting
        If Me.WarnOnPaste Then
            Dim Msg As String
            Msg = "You are about to paste clipboard data in to the HTML editor." + ControlChars.NewLine + ControlChars.NewLine + _
                  "If this is coming from a formatted source such as Microsoft Word or another web page" + ControlChars.NewLine + _
                  "then the format may not look the same once viewed on your web site." + ControlChars.NewLine + ControlChars.NewLine + _
                  "Would you like to paste this data?"
            If MsgBoxDX(Msg, "Paste", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                ' Cancelling the event args stops the paste; answering Yes lets it proceed.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub HTMLEditor_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles HtmlEditor.Validated
        RaiseEvent ValidateHTMLControl()
    End Sub
End Class
