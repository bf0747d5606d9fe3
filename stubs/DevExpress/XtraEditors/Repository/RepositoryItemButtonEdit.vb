' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a text editor with buttons; a click on one raises ButtonClick.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemButtonEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

        Private _textEditStyle As Global.DevExpress.XtraEditors.Controls.TextEditStyles = Global.DevExpress.XtraEditors.Controls.TextEditStyles.Standard

        Public Sub New()
            AddHandler Buttons.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub

        ''' <summary>
        ''' Buttons starts empty in this stub, while a DevExpress RepositoryItemButtonEdit starts
        ''' with one default button.
        ''' </summary>
        Public ReadOnly Property Buttons As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.EditorButton)
        Public Property TextEditStyle As Global.DevExpress.XtraEditors.Controls.TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(ByVal value As Global.DevExpress.XtraEditors.Controls.TextEditStyles)
                _textEditStyle = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Event ButtonClick As Global.DevExpress.XtraEditors.Controls.ButtonPressedEventHandler

        Friend Sub RaiseButtonClick(ByVal editor As Object, ByVal e As Global.DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
            RaiseEvent ButtonClick(editor, e)
        End Sub
    End Class

End Namespace
