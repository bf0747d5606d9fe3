' Loads media players into a lookup editor, shows the video-page option only when the property's
' video flag is set, recentres the control panel on each resize, and ties the contact form panel's
' enabled state to its check box.
Imports DevExpress.XtraEditors

Public Class MediaPlayerSettings

    Public Sub GetMediaPlayers()
        Me.Cursor = Cursors.WaitCursor
        Dim ds As DataSet = General.VS.GetMediaPlayers(General.Username, General.Password, General.UserID)
        ' Description is shown and ID is the editor value, so the dataset needs a MediaPlayers
        ' table with both columns.
        grdMediaPlayers.Properties.DataSource = ds.Tables("MediaPlayers")
        grdMediaPlayers.Properties.DisplayMember = "Description"
        grdMediaPlayers.Properties.ValueMember = "ID"

        Me.Cursor = Cursors.Default
    End Sub

    Public Sub ShowHideControls()
        If CBool(General.dsProperty.Tables(0).Rows(0).Item("video")) Then
            ckStartLBonVideoPage.Visible = True
        Else
            ckStartLBonVideoPage.Visible = False
        End If
    End Sub

    Private Sub MediaPlayerSettings_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        General.CenterControls(Me, pnlControls)
    End Sub

    Private Sub ckEnableContactForm_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckEnableContactForm.CheckedChanged

        If ckEnableContactForm.Checked Then
            pnlContactForm.Enabled = True
        Else
            pnlContactForm.Enabled = False
        End If

    End Sub

End Class
