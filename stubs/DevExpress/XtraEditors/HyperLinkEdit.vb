' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A text editor showing its text as a link: a double click (or Ctrl+click) raises OpenLink, whose handlers
' may change the address or open it themselves; otherwise the address is opened with the system's handler.

Namespace DevExpress.XtraEditors

    Public Class HyperLinkEdit
        Inherits Global.DevExpress.XtraEditors.ButtonEdit

        Public Sub New()
            InnerTextBox.ForeColor = Global.System.Drawing.Color.Blue
            InnerTextBox.Font = New Global.System.Drawing.Font(InnerTextBox.Font, Global.System.Drawing.FontStyle.Underline)
            AddHandler InnerTextBox.DoubleClick, Sub(s, e) OpenLinkNow()
            AddHandler InnerTextBox.MouseUp, Sub(s, e)
                                                 If Global.System.Windows.Forms.Control.ModifierKeys = Global.System.Windows.Forms.Keys.Control Then OpenLinkNow()
                                             End Sub
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit)
            End Get
        End Property
        Public Event OpenLink As Global.DevExpress.XtraEditors.Controls.OpenLinkEventHandler

        Private Sub OpenLinkNow()
            If IsNullValue(EditValue) OrElse EditValue.ToString().Trim() = "" Then Return
            Dim e As New Global.DevExpress.XtraEditors.Controls.OpenLinkEventArgs(EditValue)
            RaiseEvent OpenLink(Me, e)
            Properties.RaiseOpenLink(Me, e)
            If e.Handled OrElse IsNullValue(e.EditValue) Then Return
            Try
                Global.System.Diagnostics.Process.Start(e.EditValue.ToString())
            Catch ex As Global.System.Exception
                Global.System.Windows.Forms.MessageBox.Show(ex.Message, Text)
            End Try
        End Sub
    End Class

End Namespace
