''' <summary>
''' Lists the user's web domain names from a remote service and lets the user add one, delete one,
''' or mark one as default. Whenever the panel becomes visible, and after each successful change,
''' GetDomainNames reloads the whole list into BSDomainNames, so the list shows the service's data
''' rather than local edits. Buttons are enabled from the text box contents and the binding source
''' position. Each service call sends the credentials held in General and shows a wait cursor while
''' it runs. In demo mode the three change actions return before any call, and the service reports
''' failure by returning a non-empty message.
''' </summary>
Public Class PanelWebDomain

    ''' <summary>
    ''' Binds the first table of the returned DataSet as the new data source. On an exception the
    ''' cursor is reset and the error is shown, and the previous list stays bound.
    ''' </summary>
    Public Sub GetDomainNames()

        Try

            Cursor = Cursors.WaitCursor
            Dim ds As DataSet = General.VS.GetDomainNames(General.UserID, General.Username, General.Password)
            BSDomainNames.DataSource = ds.Tables(0)
            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("Error getting domain names: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Refetches only when the panel is shown, not when it is hidden, so coming back to the panel
    ''' picks up changes made elsewhere.
    ''' </summary>
    Private Sub PanelWebDomain_VisibleChanged(sender As Object, e As System.EventArgs) Handles MyBase.VisibleChanged

        If Visible Then
            GetDomainNames()
        End If

    End Sub

    Private Sub txtNewDomainName_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtNewDomainName.EditValueChanged

        ' Whitespace-only input counts as empty, so typing "  " keeps the add button disabled.
        If txtNewDomainName.Text.Trim <> "" Then
            btnAddDomainName.Enabled = True
        Else
            btnAddDomainName.Enabled = False
        End If

    End Sub

    Private Sub BSDomainNames_CurrentChanged(sender As System.Object, e As System.EventArgs) Handles BSDomainNames.CurrentChanged

        ' Position is -1 when the list is empty. Delete and default are then disabled because
        ' there is no current row to read.
        If BSDomainNames.Position >= 0 Then
            btnDeleteDomainName.Enabled = True
            btnSetDefaultDomain.Enabled = True
        Else
            btnDeleteDomainName.Enabled = False
            btnSetDefaultDomain.Enabled = False
        End If

    End Sub

    Private Sub btnAddDomainName_Click(sender As System.Object, e As System.EventArgs) Handles btnAddDomainName.Click

        AddNewDomain()

    End Sub

    Public Sub AddNewDomain()

        If General.DemoMode Then
            Exit Sub
        End If

        Try

            Cursor = Cursors.WaitCursor
            ' An empty return string means success, and any other text is shown as the error.
            Dim ErrMsg As String = General.VS.AddDomainName(General.Username, General.UserID, General.Password, txtNewDomainName.Text)
            Cursor = Cursors.Default
            If ErrMsg = "" Then
                GetDomainNames()
                ' The box is cleared only on success, so a rejected name stays there to be
                ' corrected.
                txtNewDomainName.Text = ""
            Else
                General.MsgBoxDX("Error: " & ErrMsg, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("Error adding domain name: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnDeleteDomainName_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteDomainName.Click

        If General.DemoMode Then
            Exit Sub
        End If

        If BSDomainNames.Position >= 0 Then

            ' The name is used only for the confirmation text. The delete call sends both the name
            ' and the row's ID.
            Dim DomainName As String = BSDomainNames.Current("DomainName")
            Dim Msg As String = "Are you sure you want to delete this domain?" & vbCrLf & vbCrLf & DomainName

            ' Answering No returns before any service call.
            If General.MsgBoxDX(Msg, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            Try

                Cursor = Cursors.WaitCursor
                Dim ErrMsg As String = General.VS.DeleteDomainName(General.UserID, General.Username, General.Password, BSDomainNames.Current("Domainname"), BSDomainNames.Current("ID"))
                Cursor = Cursors.Default
                If ErrMsg = "" Then
                    GetDomainNames()
                Else
                    General.MsgBoxDX("Error: " & ErrMsg, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                Cursor = Cursors.Default
                General.MsgBoxDX("Error deleting domain name: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If

    End Sub

    Private Sub btnSetDefaultDomain_Click(sender As System.Object, e As System.EventArgs) Handles btnSetDefaultDomain.Click

        If General.DemoMode Then
            Exit Sub
        End If

        If BSDomainNames.Position >= 0 Then

            Try

                Cursor = Cursors.WaitCursor
                ' Only the row ID is sent, and the refreshed list then reflects the service's
                ' choice of default.
                Dim ErrMsg As String = General.VS.SetDomainNameAsDefault(General.UserID, General.Username, General.Password, BSDomainNames.Current("ID"))
                Cursor = Cursors.Default
                If ErrMsg = "" Then
                    GetDomainNames()
                Else
                    General.MsgBoxDX("Error: " & ErrMsg, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                Cursor = Cursors.Default
                General.MsgBoxDX("Error setting domain as default: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If

    End Sub

    Private Sub txtNewDomainName_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewDomainName.KeyPress

        ' Enter (character 13) adds the domain under the same non-blank rule that enables the
        ' button, so pressing Enter in an empty box does nothing.
        If e.KeyChar = Chr(13) And txtNewDomainName.Text.Trim <> "" Then
            AddNewDomain()
        End If

    End Sub

End Class
