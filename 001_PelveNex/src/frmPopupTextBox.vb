''' <summary>
''' Shows text in a popup form whose buttons copy it to the clipboard or close the form.
''' </summary>
Public Class frmPopupTextBox
    Private Sub btnCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnCopy.Click
        ' The check is needed because Clipboard.SetText throws on null or empty text.
        If Not String.IsNullOrEmpty(txtText.Text) Then Clipboard.SetText(txtText.Text)
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
