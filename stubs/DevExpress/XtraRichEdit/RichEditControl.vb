' Stand-in for the DevExpress WinForms suite (DevExpress.XtraRichEdit), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraRichEdit

    Public Class RichEditControl
        Inherits Global.System.Windows.Forms.RichTextBox
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property HtmlText As String = ""
        Public Property MenuManager As Object
        Public ReadOnly Property Options As New Global.DevExpress.XtraRichEdit.RichEditControlOptions()
    End Class

    Public Class RichEditControlOptions
        Public ReadOnly Property Behavior As New Global.DevExpress.XtraRichEdit.RichEditControlOptionsBehavior()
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
