''' <summary>
''' Loads the editor's HTML body through General.VS.GetAboutUs and writes it back through
''' SaveAboutUs, passing the user name, password and user ID each time. Each HTMLChanged event sets
''' HasChanges, so SavePage sends nothing unless an edit has happened since the last successful
''' save. Character code 19 is removed before sending. An empty reply counts as success and clears
''' the flag. Any other reply, or an exception, is shown as an error and keeps the flag set, so a
''' later SavePage sends again.
''' </summary>
Public Class panelAboutUs

    Private HasChanges As Boolean = False

#Region " Loading and Saving Section"

    Public Sub LoadPage()
        Try
            Me.Cursor = Windows.Forms.Cursors.WaitCursor
            HTML1.HtmlEditor.BodyHtml = General.VS.GetAboutUs(General.Username, General.Password, General.UserID)
            Me.Cursor = Windows.Forms.Cursors.Default
        Catch ex As Exception
            Me.Cursor = Windows.Forms.Cursors.Default
            General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub SavePage()
        If HasChanges = True Then
            Try
                Me.Cursor = Windows.Forms.Cursors.WaitCursor
                Dim Result As String = General.VS.SaveAboutUs(General.Username, General.Password, General.UserID, HTML1.HtmlEditor.BodyHtml.Replace(Chr(19), ""))
                If Result = "" Then
                    HasChanges = False
                Else
                    General.MsgBoxDX("Error: " & Result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Me.Cursor = Windows.Forms.Cursors.Default
            Catch ex As Exception
                Me.Cursor = Windows.Forms.Cursors.Default
                General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

#End Region

#Region " Text Save Events"

    Private Sub HTML1_HTMLChanged() Handles HTML1.HTMLChanged
        HasChanges = True
    End Sub

#End Region

End Class
