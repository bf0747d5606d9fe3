''' <summary>
''' Dialog that only lets the user confirm after ticking the agreement box, returning OK on confirm
''' and Cancel on cancel, so the caller decides what to do from the DialogResult.
''' </summary>
Public Class frmCRSMCRequestBooking

    Private Sub ckAgree_CheckedChanged(sender As Object, e As EventArgs) Handles ckAgree.CheckedChanged
        If ckAgree.Checked = True Then
            btnConfirm.Enabled = True
        Else
            btnConfirm.Enabled = False
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnConfirm_Click(sender As Object, e As EventArgs) Handles btnConfirm.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
