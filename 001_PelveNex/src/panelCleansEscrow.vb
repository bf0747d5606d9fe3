''' <summary>
''' Lists the cleans that have not yet been posted to owner accounts, lets the user tick each one to
''' process or ignore, and sends the ticked rows to the service in one call. LoadCleans fills the
''' grid through BSCleans from dsCleans, loads the clean type lookup, and shows or hides the time
''' and rate columns according to the business setting. The toggle buttons write straight into the
''' dsCleans rows, so their edits count as pending changes. LoadCleans must run before any button is
''' clicked, because dsCleans is Nothing until then. btnProcess_Click sends only the changed rows
''' and then calls LoadCleans, which replaces dsCleans.
''' </summary>
Public Class panelCleansEscrow

    Dim dsCleans As DataSet
    Dim dsCleanTypes As New DataSet
    ''' <summary>
    ''' Keeps its previous value when the settings query does not return exactly one row.
    ''' </summary>
    Dim CleaningChargeHourly As Boolean = False

    Public Sub LoadCleans()

        Me.Cursor = Cursors.WaitCursor

        ' Load Unassigned Cleans
        dsCleans = General.VS.GetCleansToAssignEscrow(General.Username, General.Password, General.UserID)
        BSCleans.DataSource = dsCleans.Tables("UnassignedCleans")
        gridUnassignedCleans.DataSource = BSCleans

        ' Load Clean Types
        dsCleanTypes = General.VS.GetCleanTypes
        GLECleanType.DataSource = dsCleanTypes.Tables(0)

        ' Load my business settings to find whether to charge cleaning fee fixed or hourly base
        Using dsMCSettings As DataSet = General.VS.GetMCSettings(General.Username, General.Password, General.UserID)
            ' Zero or several settings rows leave CleaningChargeHourly unchanged, which is False
            ' on the first load.
            If dsMCSettings.Tables(0).Rows.Count = 1 Then
                CleaningChargeHourly = CBool(dsMCSettings.Tables(0).Rows(0).Item("CleaningChargeHourly"))
            End If
        End Using

        If CleaningChargeHourly Then
            colTimeTaken.Visible = True
            colHourlyRate.Visible = True
            lblWarning.Text = "Note: If you have set an override cleaning charge against a property then this will be used rather than the (Hourly Rate * Time) calculation."
        Else
            colTimeTaken.Visible = False
            colHourlyRate.Visible = False
            lblWarning.Text = ""
        End If

        Me.Cursor = Cursors.Default

        ' BSCleans counts the bound UnassignedCleans rows, so an empty result shows the
        ' explanation instead of a blank grid.
        If BSCleans.Count = 0 Then
            General.MsgBoxDX("There are no cleans to process to Owner Accounts. " & _
                "If you expected to see cleans in this list then this could be due to one of the following reasons:" & vbCrLf & vbCrLf & _
                              "1. You have chosen to ignore the cleans previously" & vbCrLf & _
                    "2. You have not set up the default cleaning costs for each of the property sizes you manage. " & _
            "You can add these by clicking the 'General Settings' menu to the left.", _
            "No cleans to process", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub btnToggleProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToggleProcess.Click
        ' Static keeps bToggle between clicks. The first click makes it True and ticks every row
        ' with -1, the numeric True. The next click makes it False and clears every row to 0.
        Static bToggle As Boolean = False
        bToggle = Not bToggle
        If bToggle = False Then
            btnToggleProcess.Text = "Tick Process All"
            For Each row As DataRow In dsCleans.Tables("UnassignedCleans").Rows
                row.Item("process") = 0
            Next
        Else
            btnToggleProcess.Text = "Tick Process None"
            For Each row As DataRow In dsCleans.Tables("UnassignedCleans").Rows
                row.Item("process") = -1
            Next
        End If
    End Sub

    Private Sub btnToggleIgnoreAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToggleIgnoreAll.Click
        ' Has its own static flag, separate from the Process toggle, so the two buttons flip
        ' independently.
        Static bToggle As Boolean = False
        bToggle = Not bToggle
        If bToggle = False Then
            btnToggleIgnoreAll.Text = "Tick Ignore All"
            For Each row As DataRow In dsCleans.Tables("UnassignedCleans").Rows
                row.Item("CleanIgnoreEscrow") = 0
            Next
        Else
            btnToggleIgnoreAll.Text = "Tick Ignore None"
            For Each row As DataRow In dsCleans.Tables("UnassignedCleans").Rows
                row.Item("CleanIgnoreEscrow") = -1
            Next
        End If
    End Sub

    Private Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        ' Commits any cell still being edited into dsCleans, so HasChanges and GetChanges include
        ' it.
        BSCleans.EndEdit()

        ' If no row was changed, the click does nothing and shows no message.
        If dsCleans.HasChanges Then
            If General.MsgBoxDX("This will add all cleans checked for processing to the owner account of the associated property." & vbCrLf & vbCrLf & _
                         "Any cleans dated on or before the last finalized month end will be entered on the first day of the following month." & vbCrLf & vbCrLf & _
                  "Any cleans marked to ignore reminders in future will not be processed." & vbCrLf & vbCrLf & _
            "Would you like to continue?", "Process Cleans to Owner Account", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' Demo mode returns after the confirmation, without sending or reloading.
                If General.DemoMode = True Then Exit Sub

                Me.Cursor = Cursors.WaitCursor

                General.Status("Processing Cleans to Escrow")

                Dim retVal As String = ""
                ' Only added, modified or deleted rows are sent. An empty return string means
                ' success, and any other text is shown as the error.
                retVal = General.VS.EscrowProcessCleans(General.Username, General.Password, General.UserID, General.eUser.AccessControl.UserID, dsCleans.GetChanges)

                If retVal = "" Then
                    dsCleans.AcceptChanges()
                Else
                    Me.Cursor = Cursors.Default
                    General.MsgBoxDX("There was an error processing the cleans to Owner Accounts: " & vbCrLf & vbCrLf & retVal, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                General.Status("Refreshing Cleans List")

                ' The reload runs after both success and failure. After an error, the unsent ticks
                ' are therefore discarded and the grid shows the server's current list.
                LoadCleans()

                Me.Cursor = Cursors.Default

                General.Status("Processed Cleans to Owner Accounts")

            End If
        End If
    End Sub
End Class
