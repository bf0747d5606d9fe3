''' <summary>
''' The advanced-mode editor of frmTemplateEditor: one rich-edit control, RE, that loads and saves
''' the template as HTML (RE.HtmlText) and reports unsaved edits through RE.Modified.
''' </summary>
Public Class panelRichTextEditor

End Class
