' Stands in for the event argument and setting types of SpiceLogic's HTML editor
' (SpiceLogic.HtmlEditorControl.Domain.BOs): the editor's scroll bar setting and the Pasting event's arguments.
Namespace SpiceLogic.HtmlEditorControl.Domain.BOs

    Public Enum ScrollBarVisibility
        CodeMadeVisible
    End Enum

    Namespace EditorEventArgs

        ''' <summary>Arguments of Pasting; setting Cancel stops the paste.</summary>
        Public Class PastingHtmlEventArgs
            Inherits CancelEventArgs
        End Class

    End Namespace

End Namespace
