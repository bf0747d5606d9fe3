' Saves and deletes the website location list through the VS service and keeps the delete button
' and pay-by-check panel in step with the form. Deleting first saves any pending edits and only
' continues once the dataset has no changes left. It then deletes the current row's ID on the
' server and reloads the list. Both the save and the delete calls do nothing in demo mode.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Partial Public Class PanelWebGeneralSettings
    Inherits XtraUserControl

#Region "Website Location Code"

    ''' <summary>
    ''' Only the changed rows from GetChanges are sent, and an empty returned string means success.
    ''' </summary>
    Public Sub SaveWebsiteLocationLists()
        If DemoMode = True Then Return

        Try
            Cursor = Cursors.WaitCursor
            ' EndEdit pushes the row still being edited into the dataset, so HasChanges counts it.
            Me.BSWebsiteLocationLists.EndEdit()

            If dsWebsiteLocationLists.HasChanges Then
                Dim tmp As String = VS.SaveWebsiteLocations(Username, Password, UserID, dsWebsiteLocationLists.GetChanges())
                If tmp = "" Then
                    ' Rows are marked unchanged only after the server accepts them; on an error
                    ' they stay pending so the next save can retry them.
                    dsWebsiteLocationLists.AcceptChanges()
                Else
                    MsgBoxDX("Error saving website location lists: " + tmp, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error saving website location lists: " + ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub BSWebsiteLocationLists_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSWebsiteLocationLists.CurrentChanged
        ' Position is -1 when there is no current row, for example when the list is empty, so
        ' delete is turned off then.
        If Me.BSWebsiteLocationLists.Position >= 0 Then
            Me.btnDeleteWebsiteLocation.Enabled = True
        Else
            Me.btnDeleteWebsiteLocation.Enabled = False
        End If
    End Sub

    Private Sub LocationSelector1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocationSelector1.Load
    End Sub

    Private Sub btnDeleteWebsiteLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteWebsiteLocation.Click
        If DemoMode = True Then Return

        If Me.BSWebsiteLocationLists.Position >= 0 Then
            ' ID and name are read from the current row, the ID for the server call and the name
            ' for the prompt.
            Dim vid As Integer = CInt(Me.BSWebsiteLocationLists.Current("ID"))
            Dim vname As String = CStr(Me.BSWebsiteLocationLists.Current("LocationName"))

            ' Only Yes goes ahead; No and Cancel both leave everything as it is.
            If MsgBoxDX("Are you sure you would like to delete location """ & vname & """?", "Delete Location?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                SaveWebsiteLocationLists()
                ' A failed save leaves rows pending; stop here so the reload does not drop them.
                If dsWebsiteLocationLists.HasChanges Then Return
                Try
                    Cursor = Cursors.WaitCursor
                    ' The server text returned on failure is not shown; the user only sees a
                    ' generic message.
                    Dim tmp As String = VS.DeleteWebsiteLocation(Username, Password, UserID, vid)
                    Cursor = Cursors.Default
                    If tmp = "" Then
                        ' The reload replaces the local rows with the server's list after the
                        ' delete.
                        GetWebsiteLocationLists()
                    Else
                        MsgBoxDX("Error deleting location", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Catch ex As Exception
                    Cursor = Cursors.Default
                    MsgBoxDX("Error deleting location: " + ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If
    End Sub
#End Region

    Private Sub ckOnlineBookerPayByCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckOnlineBookerPayByCheck.CheckedChanged
        ' The pay-by-check options can only be edited while the checkbox is ticked.
        Me.pnlPayByCheck.Enabled = Me.ckOnlineBookerPayByCheck.Checked
    End Sub



End Class
