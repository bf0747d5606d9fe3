' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' XtraMessageBox shows a plain WinForms message box.

Namespace DevExpress.XtraEditors

    Public NotInheritable Class XtraMessageBox

        Private Sub New()
        End Sub

        Public Shared Function Show(ByVal text As String) As Global.System.Windows.Forms.DialogResult
            Return Global.System.Windows.Forms.MessageBox.Show(text)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String) As Global.System.Windows.Forms.DialogResult
            Return Global.System.Windows.Forms.MessageBox.Show(text, caption)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As Global.System.Windows.Forms.MessageBoxButtons) As Global.System.Windows.Forms.DialogResult
            Return Global.System.Windows.Forms.MessageBox.Show(text, caption, buttons)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As Global.System.Windows.Forms.MessageBoxButtons, ByVal icon As Global.System.Windows.Forms.MessageBoxIcon) As Global.System.Windows.Forms.DialogResult
            Return Global.System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As Global.System.Windows.Forms.MessageBoxButtons, ByVal icon As Global.System.Windows.Forms.MessageBoxIcon, ByVal defaultButton As Global.System.Windows.Forms.MessageBoxDefaultButton) As Global.System.Windows.Forms.DialogResult
            Return Global.System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function

        Public Shared Function Show(ByVal owner As Global.System.Windows.Forms.IWin32Window, ByVal text As String, ByVal caption As String, ByVal buttons As Global.System.Windows.Forms.MessageBoxButtons, ByVal icon As Global.System.Windows.Forms.MessageBoxIcon) As Global.System.Windows.Forms.DialogResult
            Return Global.System.Windows.Forms.MessageBox.Show(owner, text, caption, buttons, icon)
        End Function

    End Class

End Namespace
