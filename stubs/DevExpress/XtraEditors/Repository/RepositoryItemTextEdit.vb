' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a text editor. Masks are kept as set; a numeric or date mask makes typed text a number or date.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemTextEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItem

        Private _maxLength As Integer
        Private _passwordChar As Object

        Public Sub New()
            AddHandler DisplayFormat.Changed, Sub(s, e) OnPropertiesChanged()
            AddHandler EditFormat.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub

        Public Property AllowNullInput As Global.DevExpress.Utils.DefaultBoolean
        Public ReadOnly Property DisplayFormat As New Global.DevExpress.Utils.FormatInfo()
        Public ReadOnly Property EditFormat As New Global.DevExpress.Utils.FormatInfo()
        Public ReadOnly Property Mask As New Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEditMask()
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(ByVal value As Integer)
                _maxLength = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property NullText As String = ""
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        ''' <summary>
        ''' PasswordChar takes any object, and TextEdit uses the first character of its ToString; in
        ''' DevExpress the property is a Char.
        ''' </summary>
        Public Property PasswordChar As Object
            Get
                Return _passwordChar
            End Get
            Set(ByVal value As Object)
                _passwordChar = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ValidateOnEnterKey As Boolean

        Public Event CustomDisplayText As Global.DevExpress.XtraEditors.Controls.CustomDisplayTextEventHandler

        Friend Sub RaiseCustomDisplayText(ByVal editor As Object, ByVal e As Global.DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs)
            RaiseEvent CustomDisplayText(editor, e)
        End Sub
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
