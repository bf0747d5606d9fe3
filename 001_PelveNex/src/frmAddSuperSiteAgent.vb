''' <summary>
''' Collects a new SuperSite agent's details, passes them with the current user's ID to
''' General.Cylavio.AddSuperSiteAgent, and interprets the returned integer. A return of 0, 1 or 2
''' shows a message and leaves the form open. Any other value is taken as the new agent's ID: it is
''' stored in NewAgentID, the dialog result is set to OK and the form closes.
''' </summary>
Public Class frmAddSuperSiteAgent
    ''' <summary>
    ''' Stays 0 unless creation succeeds, so callers should read it only after an OK dialog result.
    ''' </summary>
    Public Property NewAgentID As Integer = 0

    Private Sub btnAddSupersiteAgent_Click(sender As Object, e As EventArgs) Handles btnAddSupersiteAgent.Click
        CreateAgent()
    End Sub

    Public Sub CreateAgent()
        ' Demo mode returns silently, with no message and no dialog result.
        If General.DemoMode = True Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            ' This local shadows the property, so the Me. qualifier is required when storing the
            ' ID later.
            Dim NewAgentID As Integer
            NewAgentID = General.Cylavio.AddSuperSiteAgent(txtNewUserName.Text.Trim, txtNewPassword.Text.Trim, txtEmailAddress.Text.Trim, txtTelephone.Text.Trim, cmbTitle.EditValue, txtFirstName.Text.Trim, txtLastName.Text.Trim, General.UserID, txtCompanyName.Text)
            Me.Cursor = Cursors.Default
            ' The string cases "1" and "2" match the integers 1 and 2.
            Select Case NewAgentID
                Case 0
                    General.MsgBoxDX("Error adding agent. Returned ID = 0", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Case "1"
                    General.MsgBoxDX("This username already exists. Please choose a different username", "Please choose a new username", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Case "2"
                    General.MsgBoxDX("Please ensure all details have been completed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Case Else
                    ' For example, a return of 57 sets the property to 57.
                    Me.NewAgentID = NewAgentID
                    General.MsgBoxDX("SuperSite agent has been created. This agent does not have an active website. To activate a website for this agent, please contact info@support.example" & vbNewLine & vbNewLine & "To edit the contact or other details for this agent, please log on to Cylavio Property Manager as the agent", "Agent Created", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
            End Select

        Catch ex As Exception
            ' The cursor is reset here because the reset after the call is skipped when it throws.
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

    End Sub

    Private Sub btnCancelAddNewUser_Click(sender As Object, e As EventArgs) Handles btnCancelAddNewUser.Click


    End Sub
End Class
