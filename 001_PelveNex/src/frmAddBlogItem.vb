''' <summary>
''' Builds the form's controls, then sets dtDate to today's date with no time part.
''' </summary>
Public Class frmAddBlogItem

    Public Sub New()
        InitializeComponent()
        dtDate.DateTime = Date.Now.Date
    End Sub
End Class
