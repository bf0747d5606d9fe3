''' <summary>
''' The MC's owner users: "Manage Owners" loads them with GetUsers, the grid edits their contact
''' details, and Save All sends the changed rows through SaveUserDetails.
''' </summary>
Public Class panelManageOwners

    ''' <summary>
    ''' Replaced by each successful GetUsers call.
    ''' </summary>
    Private dsUsers As New DataSet

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        pnlMain.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Loads the owners approved under the logged-on MC and binds them to the grid. Edits not yet
    ''' saved are replaced, as callers save before reloading.
    ''' </summary>
    Public Sub GetUsers()
        Try
            Me.Cursor = Cursors.WaitCursor
            dsUsers = General.VS.GetApprovedUsers(General.Username, General.Password, General.UserID)
            BSOwners.DataSource = dsUsers.Tables("Users")
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting owners: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sends only the changed rows. As for the account's own details, 0 means saved and 1 means
    ''' an e-mail address already in use; any other result leaves the changes pending for the next
    ''' save.
    ''' </summary>
    Public Sub SaveUserDetails()
        If General.DemoMode Then Exit Sub
        BSOwners.EndEdit()
        If Not dsUsers.HasChanges Then Exit Sub
        Try
            General.Status("Saving Owner Details")
            Me.Cursor = Cursors.WaitCursor
            Dim res As Integer = General.VS.SaveUserDetails(General.Username, General.Password, General.UserID, dsUsers.GetChanges())
            Me.Cursor = Cursors.Default
            Select Case res
                Case 0
                    dsUsers.AcceptChanges()
                Case 1 'Duplicate email address
                    General.MsgBoxDX("This email address is already in use. Please try again.", "Duplicate email address", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    General.MsgBoxDX("Error saving owner details: " & res, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
            General.Status("")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error saving owner details: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
