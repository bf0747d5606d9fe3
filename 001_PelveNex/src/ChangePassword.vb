''' <summary>
''' Collects a new password typed twice and hands it to the caller through NewPassword once the form
''' has closed. Each box's edit event calls SetAcceptButtonState, so the change button is enabled
''' only while both boxes are non-empty and identical. Change copies the entry into the backing
''' field and closes. Cancel clears the field, so an empty NewPassword after closing means no
''' password was accepted.
''' </summary>
Public Class ChangePassword

    Private localNewPassword As String = ""

    Public Property NewPassword() As String
        Get
            Return localNewPassword
        End Get
        Set(ByVal Value As String)
            localNewPassword = Value
        End Set
    End Property

    Private Sub ChangePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPW1.Text = ""
        txtPW2.Text = ""
    End Sub

    Private Sub txtPW1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPW1.EditValueChanged
        SetAcceptButtonState()
    End Sub

    Public Sub SetAcceptButtonState()
        ' An empty box disables the button before any comparison is made, so two empty boxes never
        ' count as a match.
        If txtPW1.Text = "" Or txtPW2.Text = "" Then
            btnChange.Enabled = False
            Exit Sub
        End If
        If txtPW1.Text = txtPW2.Text Then
            btnChange.Enabled = True
        Else
            btnChange.Enabled = False
        End If

    End Sub

    Private Sub txtPW2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPW2.EditValueChanged
        SetAcceptButtonState()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'ensures that when the form is cancelled...no password is passed onwards
        localNewPassword = ""
        Me.Close()
    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        ' Reading only the first box is enough, because the button can be enabled only while both
        ' boxes hold the same text.
        localNewPassword = txtPW1.Text
        Me.Close()
    End Sub

End Class
