''' <summary>
''' A dialog around one PanelHTMLEditor. The caller puts the HTML in
''' PanelHTMLEditor1.HtmlEditor.BodyHtml before ShowDialog and reads it back from there after.
''' </summary>
Public Class frmHTMLEditor

End Class
