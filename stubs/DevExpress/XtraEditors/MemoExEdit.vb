' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A one-line text editor whose drop-down is a larger multi-line box; closing the drop-down keeps its text.

Namespace DevExpress.XtraEditors

    Public Class MemoExEdit
        Inherits Global.DevExpress.XtraEditors.PopupBaseEdit

        Private _memo As Global.System.Windows.Forms.TextBox

        Public Sub New()
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit)
            End Get
        End Property
        Public Property UseOptimizedRendering As Boolean

        Protected Overrides Function CreatePopupControl() As Global.System.Windows.Forms.Control
            _memo = New Global.System.Windows.Forms.TextBox() With {
                .Multiline = True, .AcceptsReturn = True, .ScrollBars = Global.System.Windows.Forms.ScrollBars.Vertical,
                .Text = If(IsNullValue(EditValue), "", EditValue.ToString()), .Size = New Global.System.Drawing.Size(Math.Max(Width, 250), 150)}
            Return _memo
        End Function

        Protected Overrides Sub OnPopupClosed()
            ' Every close, Escape included, keeps the drop-down's text in this stub; DevExpress's
            ' MemoExEdit has OK and Cancel buttons and drops the edits on Escape or Cancel.
            If _memo IsNot Nothing AndAlso Not Properties.ReadOnly Then EditValue = _memo.Text
            _memo = Nothing
        End Sub
    End Class

End Namespace
