''' <summary>
''' Handles the home page top paragraph the same way the bottom paragraph panel handles its own. The
''' HTML is loaded into the editor from the shared service, and edits are tracked through the
''' editor's HTMLChanged event. Changes are posted back only when needed, and service errors or
''' exceptions go to the user as a message box.
''' </summary>
Public Class panelHomePageTopParagraph
    ''' <summary>
    ''' Only HTMLChanged sets this; it is reset only when the service reports success.
    ''' </summary>
    Dim HasChanges As Boolean = False

    Public Sub LoadPage()
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.HTML1.HtmlEditor.BodyHtml = General.VS.GetHomePageTopParagraph(General.Username, General.Password, General.UserID)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub SavePage()
        ' Without pending edits the method does nothing, so repeated calls cost no service round
        ' trip.
        If HasChanges = True Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim HTML As String = If(Me.HTML1.HtmlEditor.BodyHtml Is Nothing, "", Me.HTML1.HtmlEditor.BodyHtml.Replace(ChrW(19), ""))
                Dim Res As String = General.VS.SaveHomePageTopParagraph(General.Username, General.Password, General.UserID, HTML)
                ' The service signals success with an empty string; otherwise the returned text is
                ' the error message, and the unsaved state is kept for a retry.
                If Res = "" Then
                    HasChanges = False
                Else
                    MsgBoxDX("Error: " & Res, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub HTML1_HTMLChanged() Handles HTML1.HTMLChanged
        HasChanges = True
    End Sub
End Class
