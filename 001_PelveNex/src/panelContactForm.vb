''' <summary>
''' Loads the editor's HTML body through General.VS.GetContactForm and writes it back through
''' SaveContactForm with the user name, password and user ID. Edits raise HTMLChanged, which sets
''' HasChanges, and SavePage calls the service only while that flag is set. A Nothing body is sent
''' as an empty string. Otherwise character code 19 is removed first. An empty reply clears the
''' flag. An error reply or an exception is shown in a message box and leaves the flag set for
''' another attempt.
''' </summary>
Public Class panelContactForm

    Private HasChanges As Boolean = False

#Region " Loading and Saving Section"

    Public Sub LoadPage()
        Try
            Me.Cursor = Windows.Forms.Cursors.WaitCursor
            HTML1.HtmlEditor.BodyHtml = General.VS.GetContactForm(General.Username, General.Password, General.UserID)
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
                Dim res As String = If(HTML1.HtmlEditor.BodyHtml Is Nothing, "", HTML1.HtmlEditor.BodyHtml.Replace(Chr(19), ""))

                Dim Result As String = General.VS.SaveContactForm(General.Username, General.Password, General.UserID, res)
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
