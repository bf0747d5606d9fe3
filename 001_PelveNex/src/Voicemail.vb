' Lists the user's voicemails from a remote service in a grid and lets them play or delete
' entries. Records load into a DataSet bound through BSVoicemails, and edits such as the Listened
' flag stay local until SaveVoicemails sends only the changed rows. Each button handler saves
' pending changes before it reloads, plays or deletes, so a reload does not drop an unsent flag.
' Demo mode skips saving and deleting.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid

Public Class Voicemail
    Dim dsVoicemail As New DataSet

    Public Sub New()

        InitializeComponent()

        GridVoicemails.Dock = DockStyle.Fill
        ' The default filter starts at midnight seven days back, so opening the form on the 10th
        ' gives the 3rd at 00:00.
        dteFrom.EditValue = DateAdd(DateInterval.Day, -7, Date.Now.Date)

    End Sub

    Public Sub GetVoicemails()

        Try

            Cursor = Cursors.WaitCursor
            ' This replaces dsVoicemail entirely, so any unsaved edits in the old set would be
            ' lost, which is why callers save first.
            dsVoicemail = VS.GetVoicemails(Username, Password, UserID, ConvertDateKindToUnspecified(dteFrom.EditValue), "", "", 0, 0)
            BSVoicemails.DataSource = dsVoicemail.Tables(0)

            Cursor = Cursors.Default

        Catch ex As Exception

            Cursor = Cursors.Default
            MsgBoxDX("Error getting voicemails: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        End Try

    End Sub

    Public Sub SaveVoicemails()

        If DemoMode = True Then

            Return

        End If

        ' EndEdit commits an edit still open in the grid to its row, so HasChanges can see it.
        BSVoicemails.EndEdit()

        If dsVoicemail.HasChanges Then

            Try

                Cursor = Cursors.WaitCursor
                ' Only the changed rows are sent, and an empty string back means success.
                Dim sErr As String = VS.SaveVoicemail(Username, Password, UserID, dsVoicemail.GetChanges)
                Cursor = Cursors.Default

                If sErr = "" Then

                    ' AcceptChanges clears the row states so the same edits are not sent twice.
                    ' When an error comes back they stay pending and are sent again on the next
                    ' save.
                    dsVoicemail.AcceptChanges()

                Else

                    MsgBoxDX("Error saving voicemails: " & sErr, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                End If

            Catch ex As Exception

                Cursor = Cursors.Default
                MsgBoxDX("Error saving voicemails: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            End Try

        End If

    End Sub

    Private Sub btnListen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListen.Click

        SaveVoicemails()
        ListenToVoicemail()

    End Sub

    Public Sub ListenToVoicemail()

        Try

            If BSVoicemails.Position >= 0 Then


                ' The playable address is the row's MessageURL with ".wav" appended.
                Dim sMsg As String = BSVoicemails.Current("MessageURL").ToString & ".wav"

                Cursor = Cursors.WaitCursor
                Status("Downloading message")

                Dim player As New System.Media.SoundPlayer
                player.SoundLocation = sMsg
                player.Load()
                Status("Playing message")
                ' PlaySync blocks the UI thread until the message finishes.
                player.PlaySync()

                Cursor = Cursors.Default
                Status("")

                ' The flag is set only after playback returns without an exception. It changes
                ' only the local row and reaches the service on the next save.
                BSVoicemails.Current("Listened") = 1

            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error playing voicemail", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try


    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        SaveVoicemails()
        GetVoicemails()

    End Sub

    Private Sub GridViewVoicemails_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewVoicemails.DoubleClick

        ListenToVoicemail()

    End Sub

    Private Sub BSVoicemails_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSVoicemails.CurrentChanged

        ' Position is -1 when the list is empty, which disables both buttons.
        If BSVoicemails.Position >= 0 Then

            btnDeleteVoicemail.Enabled = True
            btnListen.Enabled = True

        Else

            btnDeleteVoicemail.Enabled = False
            btnListen.Enabled = False

        End If

    End Sub

    Private Sub btnDeleteVoicemail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteVoicemail.Click

        If DemoMode = True Then

            Return

        End If

        SaveVoicemails()

        If BSVoicemails.Position >= 0 Then

            Dim sMsg As String = "Are you sure you want to delete the selected voicemail?"

            If MsgBoxDX(sMsg, "Delete voicemail?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Try

                    Cursor = Cursors.WaitCursor
                    ' The row is deleted by its ID. On success the whole list is reloaded from the
                    ' service instead of the row being removed locally.
                    Dim sErr As String = VS.DeleteVoicemail(Username, Password, UserID, CInt(BSVoicemails.Current("ID")))
                    Cursor = Cursors.Default

                    If sErr = "" Then

                        GetVoicemails()

                    Else

                        MsgBoxDX("Error deleting voicemail: " & sErr, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                    End If

                Catch ex As Exception

                    Cursor = Cursors.Default
                    MsgBoxDX("Error deleting voicemail: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                End Try

            End If

        End If


    End Sub


End Class
