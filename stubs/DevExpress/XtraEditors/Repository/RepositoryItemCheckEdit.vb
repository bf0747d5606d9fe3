' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a check editor: caption, the values standing for checked/unchecked, radio grouping.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemCheckEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItem

        Private _caption As String = ""

        Public Sub New()
        End Sub

        Public Property AllowGrayed As Boolean
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property
        Public Property CheckStyle As Global.DevExpress.XtraEditors.Controls.CheckStyles
        Public Property DisplayValueChecked As String = ""
        Public Property DisplayValueUnchecked As String = ""
        Public Property ExportMode As Global.DevExpress.XtraEditors.Repository.ExportMode
        Public Property NullStyle As Global.DevExpress.XtraEditors.Controls.StyleIndeterminate
        Public Property PictureChecked As Global.System.Drawing.Image
        Public Property PictureUnchecked As Global.System.Drawing.Image
        ' -1: not part of a radio group.
        Public Property RadioGroupIndex As Integer = -1
        Public Property ValueChecked As Object
        Public Property ValueGrayed As Object
        Public Property ValueUnchecked As Object
    End Class

End Namespace
