''' <summary>
''' Shows one notification message and records that the user has read it. Assigning MessageRowID
''' loads the text from General.VS and turns "&lt;br&gt;" markers into line breaks. The Close button
''' is enabled only while the read box is checked, and clicking it marks that row as read before
''' closing. The link label opens its own text as a web address.
''' </summary>
Public Class frmPopupNotification
    Private _MessageRowID As Integer

    Public Property MessageRowID As Integer
        Set(value As Integer)
            _MessageRowID = value
            ' The field is set first because GetMessage reads the property, so every assignment
            ' fetches the message again.
            GetMessage()
        End Set
        Get
            Return _MessageRowID
        End Get
    End Property
    Sub GetMessage()

        Me.Cursor = Cursors.WaitCursor

        Dim Result As String = General.VS.GetNotificationMessage(General.Username, General.Password, General.UserID, Me.MessageRowID, False)
        txtMessage.Text = Result.Replace("<br>", System.Environment.NewLine)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub link1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link1.LinkClicked
        Dim s As String = link1.Text.Trim
        If s.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Then s = s.Substring(7)
        Try
            Process.Start("http://" & s)
        Catch ex As Exception
            General.MsgBoxDX("Error opening URL", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    Private Sub ckRead_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckRead.CheckedChanged
        ' The control box is hidden, so closing waits on this confirmation.
        btnClose.Enabled = ckRead.Checked
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        ' The check is repeated here, so the form closes only once reading is confirmed.
        If ckRead.Checked = True Then
            Me.Cursor = Cursors.WaitCursor

            Dim Result As String = General.VS.MarkNotificationMessageAsRead(General.Username, General.Password, General.UserID, Me.MessageRowID)

            Me.Cursor = Cursors.Default


            Me.Close()
        End If
    End Sub
End Class
