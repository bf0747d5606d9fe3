' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemTextEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItem

        Public Sub New()
        End Sub

        Public Property AllowNullInput As Global.DevExpress.Utils.DefaultBoolean
        Public ReadOnly Property DisplayFormat As New Global.DevExpress.Utils.FormatInfo()
        Public ReadOnly Property EditFormat As New Global.DevExpress.Utils.FormatInfo()
        Public ReadOnly Property Mask As New Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEditMask()
        Public Property MaxLength As Integer
        Public Property NullText As String = ""
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property PasswordChar As Object
        Public Property ValidateOnEnterKey As Boolean
    End Class

    Public Class RepositoryItemTextEditMask
        Public Property AutoComplete As Global.DevExpress.XtraEditors.Mask.AutoCompleteType
        Public Property EditMask As String = ""
        Public Property IgnoreMaskBlank As Boolean
        Public Property MaskType As Global.DevExpress.XtraEditors.Mask.MaskType
        Public Property SaveLiteral As Boolean
        Public Property ShowPlaceHolders As Boolean
    End Class

End Namespace
