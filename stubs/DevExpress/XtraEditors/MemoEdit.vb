' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A multi-line text editor.

Namespace DevExpress.XtraEditors

    Public Class MemoEdit
        Inherits Global.DevExpress.XtraEditors.TextEdit

        Public Sub New()
            InnerTextBox.Multiline = True
            InnerTextBox.AcceptsReturn = True
            InnerTextBox.ScrollBars = Global.System.Windows.Forms.ScrollBars.Vertical
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit)
            End Get
        End Property
        Public Property UseOptimizedRendering As Boolean

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            InnerTextBox.WordWrap = Properties.WordWrap
            InnerTextBox.ScrollBars = Properties.ScrollBars
            If Properties.ReadOnly AndAlso Properties.AppearanceReadOnly.Options.UseBackColor AndAlso Properties.AppearanceReadOnly.BackColor.A = 255 Then InnerTextBox.BackColor = Properties.AppearanceReadOnly.BackColor
        End Sub
    End Class

End Namespace
