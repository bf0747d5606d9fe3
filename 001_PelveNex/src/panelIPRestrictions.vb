''' <summary>
''' Loads the account's list of allowed IP addresses from a web service into a DataSet, lets the
''' user add and remove entries, and sends only the changed rows back. GetRestrictions has to run
''' first: it fills dsIP, binds its first table to bsIP and records CurrentIP, which the add, remove
''' and duplicate checks all read. Edits stay as pending row changes in dsIP until SaveRestrictions
''' sends them and, on success, accepts them. In demo mode, loading, saving and removing exit at
''' once, and adding stops after the duplicate check.
''' </summary>
Public Class panelIPRestrictions
    Dim dsIP As New DataSet
    Dim CurrentIP As String

    Public Sub GetRestrictions()

        'get list of listed IP addresses from webservice
        If DemoMode = True Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        'get current IP address
        CurrentIP = VS.GetIPAddress

        lblCurrentIP.Text = "Your current IP address is " & CurrentIP

        dsIP = Cylavio.GetIPList(Username, Password, UserID)

        bsIP.DataSource = dsIP.Tables(0)

        ' The current address is put in the text box only when it is not yet listed, so the user
        ' can add it with one click.
        If CheckIfIPAlreadyListed(CurrentIP) = True Then

        Else
            txtIP.Text = CurrentIP
        End If

        Me.Cursor = Cursors.Default
    End Sub
    Public Sub SaveRestrictions()

        If DemoMode = True Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' EditValue 0 is the "off" value, matching the -1 test in ckRestrictIP_CheckedChanged.
        If bsIP.Count = 0 And ckRestrictIP.Checked = True Then
            'there are no IP's but restrictions are switch on.
            'SWITCH IT OFF
            ckRestrictIP.Checked = False
            ckRestrictIP.EditValue = 0
        End If
        ' GetChanges holds only added and deleted rows, so an unchanged list makes no service
        ' call.
        If dsIP.HasChanges = True Then
            Status("Saving Security Details")
            'save to webservice
            Dim retval As String = Cylavio.SaveIPList(Username, Password, UserID, dsIP.GetChanges())
            ' An empty reply means success. AcceptChanges then clears the pending state so a later
            ' save does not send the same rows again. On failure the changes stay pending and are
            ' sent again on the next save.
            If retval = "" Then
                'sucessful
                dsIP.AcceptChanges()

                Status("")
            Else
                ' The cursor is reset before the dialog so the wait cursor does not stay up while
                ' the message is shown.
                Me.Cursor = Cursors.Default
                Status("")
                MsgBoxDX("Error saving IP list: " & retval, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub txtIP_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtIP.EditValueChanged
        ' Only an empty box disables the button. The address format is checked later, when Add is
        ' clicked.
        If txtIP.EditValue.ToString.Length > 0 Then
            btnAdd.Enabled = True
        Else
            btnAdd.Enabled = False
        End If
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        Dim IP As String = txtIP.EditValue

        'check if IP is already listed
        If CheckIfIPAlreadyListed(IP) = True Then
            MsgBoxDX("This IP address is already in your list", "IP Address already listed", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If DemoMode = True Then
            Exit Sub
        End If


        'check if valid IP
        If ValidateIP(IP) = True Then
            Dim newRow As DataRow = dsIP.Tables(0).NewRow
            'add IP into grid
            newRow("IPAddress") = IP
            dsIP.Tables(0).Rows.Add(newRow)
            txtIP.EditValue = ""
        Else
            MsgBoxDX("This is not a valid IP address", "IP Address Invalid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Function CheckIfIPAlreadyListed(ByVal IPAddress As String) As Boolean
        IPAddress = IPAddress.Trim
        For Each row As DataRow In dsIP.Tables(0).Rows
            If row.RowState <> DataRowState.Deleted AndAlso row("IPAddress") = IPAddress Then
                Return True
            End If
        Next
        Return False
    End Function
    Function ValidateIP(ByVal IPAddress As String) As Boolean
        Dim IPRows() As String = IPAddress.Split(".")
        Dim IPRow As String
        Dim i As Integer
        If IPRows.Length <> 4 Then
            Return False
        End If
        For Each IPRow In IPRows
            If Not Integer.TryParse(IPRow, i) Then 'test it's retrievable as an integer
                Return False
            End If
            If i > 255 OrElse i < 0 Then
                Return False
            End If

        Next

        Return True
    End Function

    Private Sub ckRestrictIP_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckRestrictIP.CheckedChanged
        ' The group, and with it the list, can be edited only while the option is on (-1).
        If ckRestrictIP.EditValue = -1 Then
            grpIP.Enabled = True
        Else
            grpIP.Enabled = False
        End If
    End Sub

    Private Sub btnRemove_Click(sender As System.Object, e As System.EventArgs) Handles btnRemove.Click
        If DemoMode = True Then
            Exit Sub
        End If

        'remove current row
        If bsIP.Position >= 0 Then
            Dim IPAddress As String
            IPAddress = bsIP.Current("IPAddress")
            ' CurrentIP is the address read in GetRestrictions.
            If CurrentIP = IPAddress Then
                'warning - this is where we are currently connected from
                If MsgBoxDX("The IP address you are about to delete is the IP address of the PC you are currently using." & vbCrLf & vbCrLf & "Deleting this IP address with prevent you from logging in to Cylavio next time you restart." & vbCrLf & vbCrLf & "Are you sure you want to delete this IP address?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    bsIP.RemoveCurrent()
                End If
            Else
                bsIP.RemoveCurrent()
            End If
        End If

        'if 0 rows remaining, and restricted IP's are turned on, advise user it will be switched off
        If bsIP.Count = 0 Then
            If MsgBoxDX("You have no IP Addresses with access to Cylavio. This means once you exit Cylavio, no PC will be able to log on in future." & vbCrLf & vbCrLf & "Would you like to switch IP Address Restrictions off?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ckRestrictIP.EditValue = 0
            End If
        End If
    End Sub
End Class
