''' <summary>
''' Edits the home page bottom paragraph as HTML. LoadPage pulls the paragraph from the shared
''' service into the editor. SavePage sends it back only when the editor has raised HTMLChanged
''' since the last successful save. A failed call restores the cursor and shows the error in a
''' message box.
''' </summary>
Public Class panelHomePageBottomParagraph
    ''' <summary>
    ''' Dirty flag: only HTMLChanged sets it, and only a successful save clears it.
    ''' </summary>
    Dim HasChanges As Boolean = False

    Public Sub LoadPage()
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.HTML1.HtmlEditor.BodyHtml = General.VS.GetHomePageBottomParagraph(General.Username, General.Password, General.UserID)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub SavePage()
        If HasChanges = True Then
            Try
                Me.Cursor = Cursors.WaitCursor
                ' A null body is sent as an empty string; otherwise every character with code 19
                ' is stripped first.
                Dim HTML As String = If(Me.HTML1.HtmlEditor.BodyHtml Is Nothing, "", Me.HTML1.HtmlEditor.BodyHtml.Replace(ChrW(19), ""))
                Dim Res As String = General.VS.SaveHomePageBottomParagraph(General.Username, General.Password, General.UserID, HTML)
                ' An empty reply means success; any other text is shown as the error, and the flag
                ' stays set so a later SavePage tries again.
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
