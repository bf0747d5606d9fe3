' Binds the signed-in user's account record to the account panel's editors, saves or discards
' those edits, and drives the sign-in, demo/live choice and password screens. BindUserDetails has
' to run before SaveUser or the cancel button, because both work on the table exposed by the
' shared BindingSource. Edits flow from the boxes through that binding into the "users" table.
' SaveUser sends only the changed rows and accepts them on success, while cancel rolls them back.
' Either way the edit panel closes, and the main form's navigation entries are enabled or shown
' from the access-control flags and eUser.MC. Login fills fixed demo credentials when the demo
' option is chosen, then passes the boxes to LogOn behind a wait message.
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Partial Public Class PanelAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "User details"

    Public Sub BindUserDetails()
        'Bind user details
            ' The source is set before any binding is added so every control binds through the
            ' same BindingSource and shares its current row.
            General.BSUserDetails.DataSource = General.eUser.UserTable.Tables("users")

            ' Each Clear comes before its Add because WinForms throws when a second binding
            ' targets the same property of a control, and this method can run more than once.
            txtFirstName.DataBindings.Clear()
            txtFirstName.DataBindings.Add("EditValue", General.BSUserDetails, "FirstName")
            txtLastName.DataBindings.Clear()
            txtLastName.DataBindings.Add("EditValue", General.BSUserDetails, "LastName")
            cmbTitle.DataBindings.Clear()
            cmbTitle.DataBindings.Add("EditValue", General.BSUserDetails, "Title")
            txtEmailAddress.DataBindings.Clear()
            txtEmailAddress.DataBindings.Add("EditValue", General.BSUserDetails, "Email")
            txtWebsite.DataBindings.Clear()
            txtWebsite.DataBindings.Add("EditValue", General.BSUserDetails, "Website")
            txtNewUserName.DataBindings.Clear()
            txtNewUserName.DataBindings.Add("EditValue", General.BSUserDetails, "UserName")

            txtAddress1.DataBindings.Clear()
            txtAddress1.DataBindings.Add("EditValue", General.BSUserDetails, "Address1")
            txtAddress2.DataBindings.Clear()
            txtAddress2.DataBindings.Add("EditValue", General.BSUserDetails, "Address2")
            txtAddressCity.DataBindings.Clear()
            txtAddressCity.DataBindings.Add("EditValue", General.BSUserDetails, "City")
            txtAddressState.DataBindings.Clear()
            txtAddressState.DataBindings.Add("EditValue", General.BSUserDetails, "State")
            txtAddressCountry.DataBindings.Clear()
            txtAddressCountry.DataBindings.Add("EditValue", General.BSUserDetails, "Country")
            txtAddressZip.DataBindings.Clear()
            txtAddressZip.DataBindings.Add("EditValue", General.BSUserDetails, "zipcode")
            txtTelephone.DataBindings.Clear()
            txtTelephone.DataBindings.Add("EditValue", General.BSUserDetails, "telephone")

            ' When eUser.MC is True, IsUserManaged is forced to False here, so the check below
            ' always takes the editable, bound branch for these users. This block must stay ahead
            ' of that check.
            If General.eUser.MC = True Then
                pnlMCName.Visible = True
                MCDetails.PageVisible = False
                General.eUser.IsUserManaged = False
                txtCompanyName.DataBindings.Clear()
                txtCompanyName.DataBindings.Add("EditValue", General.BSUserDetails, "mcname")
            Else
                pnlMCName.Visible = False
                MCDetails.PageVisible = True
            End If
            If General.eUser.IsUserManaged = True Then
                'Get mc details and prefill!
                With General.eUser.MCAddress.Tables("mc").Rows(0)
                    txtMCAddress1.Properties.ReadOnly = True
                    txtMCAddress1.Text = .Item("address1").ToString()
                    txtMCAddress2.Properties.ReadOnly = True
                    txtMCAddress2.Text = .Item("address2").ToString()
                    txtMCCity.Properties.ReadOnly = True
                    txtMCCity.Text = .Item("city").ToString()
                    txtMCState.Properties.ReadOnly = True
                    txtMCState.Text = .Item("state").ToString()
                    txtMCZip.Properties.ReadOnly = True
                    txtMCZip.Text = .Item("zipcode").ToString()
                    txtMCName.Properties.ReadOnly = True
                    txtMCName.Text = .Item("mcname").ToString()
                    txtMCContactName.Properties.ReadOnly = True
                    txtMCContactName.Text = .Item("name").ToString()
                    txtMCTelephone.Properties.ReadOnly = True
                    txtMCTelephone.Text = .Item("telephone").ToString()
                    txtMCEmail.Properties.ReadOnly = True
                    txtMCEmail.Text = .Item("email").ToString()
                    txtMCWebsite.Properties.ReadOnly = True
                    txtMCWebsite.Text = .Item("website").ToString()
                End With
            Else
                ' ReadOnly is set back to False in each case, which unlocks the boxes if an
                ' earlier call had taken the managed branch.
                txtMCAddress1.DataBindings.Clear()
                txtMCAddress1.Properties.ReadOnly = False
                txtMCAddress1.DataBindings.Add("EditValue", General.BSUserDetails, "mcaddress1")
                txtMCAddress2.DataBindings.Clear()
                txtMCAddress2.Properties.ReadOnly = False
                txtMCAddress2.DataBindings.Add("EditValue", General.BSUserDetails, "mcaddress2")
                txtMCCity.DataBindings.Clear()
                txtMCCity.Properties.ReadOnly = False
                txtMCCity.DataBindings.Add("EditValue", General.BSUserDetails, "MCCity")
                txtMCState.DataBindings.Clear()
                txtMCState.Properties.ReadOnly = False
                txtMCState.DataBindings.Add("EditValue", General.BSUserDetails, "MCState")
                txtMCZip.DataBindings.Clear()
                txtMCZip.Properties.ReadOnly = False
                txtMCZip.DataBindings.Add("EditValue", General.BSUserDetails, "MCZip")
                txtMCName.DataBindings.Clear()
                txtMCName.Properties.ReadOnly = False
                txtMCName.DataBindings.Add("EditValue", General.BSUserDetails, "mcname")
                txtMCContactName.DataBindings.Clear()
                txtMCContactName.Properties.ReadOnly = False
                txtMCContactName.DataBindings.Add("EditValue", General.BSUserDetails, "mccontactname")
                txtMCTelephone.DataBindings.Clear()
                txtMCTelephone.Properties.ReadOnly = False
                txtMCTelephone.DataBindings.Add("EditValue", General.BSUserDetails, "MCTelephone")
                txtMCEmail.DataBindings.Clear()
                txtMCEmail.Properties.ReadOnly = False
                txtMCEmail.DataBindings.Add("EditValue", General.BSUserDetails, "MCEmail")
                txtMCWebsite.DataBindings.Clear()
                txtMCWebsite.Properties.ReadOnly = False
                txtMCWebsite.DataBindings.Add("EditValue", General.BSUserDetails, "MCWebsite")
            End If

    End Sub

    ''' <summary>
    ''' Returns at once in demo mode or when nobody is signed on, leaving the edit panel as it is.
    ''' </summary>
    Sub SaveUser()
        'Bind user details
        If DemoMode Then Exit Sub
        If Not LoggedOn Then Exit Sub
        Dim res As Integer

        ' EndEdit pushes the value still pending in the focused bound box into the table. Without
        ' it, HasChanges could miss the last edit and the save would skip it.
        BSUserDetails.EndEdit()
        If eUser.UserTable.HasChanges Then
            General.Status("Saving User Details")
            Me.Cursor = Cursors.WaitCursor
            ' GetChanges copies only the added, changed or deleted rows, so the save call receives
            ' just the edits and not the whole table.
            Dim DS As DataSet = eUser.UserTable.GetChanges()
            res = VS.SaveUserDetails(Username, Password, UserID, DS)
            Me.Cursor = Cursors.Default
            Select Case res
                Case 0
                    ' AcceptChanges marks the rows unchanged so the next save does not send the
                    ' same edits again. It runs only when the result is 0.
                    eUser.UserTable.AcceptChanges()
                    ' The edit-account entry is disabled only when access control is on and the
                    ' user lacks the edit-account right. In every other case it is enabled.
                    If eUser.AccessControl.EnableAccessControl = True And Not eUser.AccessControl.UA_EditAccountDetails Then
                        My.Forms.frmCylavio.navEditAccount.Enabled = False
                    Else
                        My.Forms.frmCylavio.navEditAccount.Enabled = True
                    End If
                    pnlNewUser.Visible = False
                    pnlLogin.Enabled = True
                ' A result of 1 leaves the edit panel open and flags the email box, so the user
                ' can correct the address and save again.
                Case 1 'Duplicate email address
                    XtraMessageBox.Show("This email address is already in use. Please try again.", _
                    "Duplicate email address", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DxError.SetError(txtEmailAddress, "This email address is already in use")
                Case Else
                    MsgBox(res)
            End Select
            General.Status("")
        Else
            ' With no pending edits, the panel closes the same way as after a successful save,
            ' without any call to the save routine.
            If eUser.AccessControl.EnableAccessControl = True And Not eUser.AccessControl.UA_EditAccountDetails Then
                My.Forms.frmCylavio.navEditAccount.Enabled = False
            Else
                My.Forms.frmCylavio.navEditAccount.Enabled = True
            End If
            pnlNewUser.Visible = False
            pnlLogin.Enabled = True
        End If

        ' Runs after every path above, including a failed save, so the create-user entry always
        ' matches eUser.MC.
        If eUser.MC Then 'Only Mc owners allowed to create users
            My.Forms.frmCylavio.navCreateUser.Visible = True
        Else
            My.Forms.frmCylavio.navCreateUser.Visible = False
        End If
    End Sub

    Private Sub pnlTop_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlTop.Resize
        ' Passes both panels to CenterControls on every resize, so the placement follows the
        ' panel's current size.
        CenterControls(pnlTop, pnlControls)
    End Sub

    Private Sub txtUserName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.LostFocus
        ' Clearing AcceptButton when the box loses focus stops Enter in other boxes on the main
        ' form from triggering the log-on button.
        My.Forms.frmCylavio.AcceptButton = Nothing
    End Sub

    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        ' Chr(Keys.Enter) is the carriage-return character that the Enter key produces. The
        ' password box signs in through this handler rather than through AcceptButton.
        If e.KeyChar = Chr(Keys.Enter) Then
            Login(False)
        End If
    End Sub

    Private Sub txtPassword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.LostFocus
    End Sub

    Private Sub txtUserName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.GotFocus
        ' While the user-name box has focus, Enter presses BtnLogOn through the form's
        ' AcceptButton.
        My.Forms.frmCylavio.AcceptButton = BtnLogOn
    End Sub

    Private Sub txtPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.GotFocus
        txtPassword.SelectAll()
    End Sub

    Private Sub pnlNewUser_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlNewUser.Resize
        CenterControlsH(pnlNewUser, pnlOwnerDetails)
    End Sub

    Private Sub btnSaveUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateUser.Click
        SaveUser()
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps focus in the box until it holds something other than spaces. An empty
    ''' message clears the error icon once the value is valid.
    ''' </summary>
    Private Sub txtFirstName_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtFirstName.Validating
        If sender.text.trim = "" Then
            Me.DxError.SetError(sender, "Can not be blank")
            e.Cancel = True
            Return
        End If
        Me.DxError.SetError(sender, "")
    End Sub

    Private Sub txtLastName_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtLastName.Validating
        If sender.text.trim = "" Then
            Me.DxError.SetError(sender, "Can not be blank")
            e.Cancel = True
            Return
        End If
        Me.DxError.SetError(sender, "")
    End Sub

    Private Sub txtEmailAddress_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtEmailAddress.Validating
        If sender.text.trim = "" Then
            Me.DxError.SetError(sender, "Can not be blank")
            e.Cancel = True
            Return
        End If
        Me.DxError.SetError(sender, "")
    End Sub

    Private Sub txtWebsite_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtWebsite.Validating
        Dim website As String = sender.text
        website = website.Trim.ToLower.Replace("http://", "")
        sender.text = website
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelUpdateUser.Click
        If eUser.AccessControl.EnableAccessControl = True And Not eUser.AccessControl.UA_EditAccountDetails Then
            My.Forms.frmCylavio.navEditAccount.Enabled = False
        Else
            My.Forms.frmCylavio.navEditAccount.Enabled = True
        End If
        pnlNewUser.Visible = False
        pnlLogin.Enabled = True
        ' The edits are dropped, so the next Save All does not send them; the boxes read the values
        ' again (Mono tells of the rollback before it restores them).
        eUser.UserTable.RejectChanges()
        ' Passing False means the schema is unchanged, so the bound boxes only re-read their
        ' values.
        BSUserDetails.ResetBindings(False)
        ' Cancel only ever shows the create-user entry; it does not hide it when eUser.MC is
        ' False.
        If eUser.MC Then 'Only Mc owners allowed to create users
            My.Forms.frmCylavio.navCreateUser.Visible = True
        End If
    End Sub

#End Region

#Region "Login/Logout"

    Private Sub BtnLogOnCylavio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogOn.Click
        Login(False)
    End Sub


    Sub Login(ByVal CommandLine As Boolean)
        ' An EditValue of 0 is the demo choice. Fixed credentials are written into the boxes, so
        ' the empty check below passes even though the demo panel disables them.
        If radAccount.EditValue = 0 Then
            txtUserName.Text = "demoowner"
            txtPassword.Text = "DEMO_PASSWORD"
            txtUserPassword.Text = "DEMO_PASSWORD"
        End If

        ' If either box is empty, nothing happens and no message is shown.
        If Me.txtUserName.Text = "" Or Me.txtPassword.Text = "" Then Exit Sub
        ShowPleaseWait("Logging on...")
        ' DoEvents lets the wait message paint before LogOn blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()
        ' CommandLine is passed straight through, so the button and Enter paths always sign in
        ' with False.
        Dim outcome As String = LogOn(Me.txtUserName.Text, Me.txtPassword.Text, Me.txtUserPassword.Text, CommandLine)

        HidePleaseWait()
    End Sub

    Private Sub btnResetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetPassword.Click
        ResetPassword()
    End Sub

    Private Sub linkCreateAccount_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCreateAccount.LinkClicked
        My.Forms.frmCylavio.CreateUser()
        Exit Sub
    End Sub

    Private Sub radAccount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAccount.SelectedIndexChanged
        Dim idx As Object = radAccount.EditValue
        ' Only values 0 and 1 change the panel. Any other value leaves the current enabled state
        ' as it was.
        Select Case idx
            Case 0 'demo
                pnlUsernamePassword.Enabled = False
                picDemoAccount.Enabled = True
                picLiveAccount.Enabled = False
            Case 1 'live
                pnlUsernamePassword.Enabled = True
                picDemoAccount.Enabled = False
                picLiveAccount.Enabled = True

        End Select
    End Sub

    Private Sub btnForgottenPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForgottenPassword.Click
        ' Pre-fills the recovery box with whatever is in the sign-in box, so the user usually
        ' types only the email address.
        txtForgottenUsername.Text = txtUserName.Text
    End Sub

    Private Sub btnEmailPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmailPassword.Click
        ' The drop-down is hidden before any check, so it closes even when demo mode or an empty
        ' field ends the method early.
        btnForgottenPassword.HideDropDown()
        If DemoMode Then Exit Sub

        Dim EmailAddress As String = txtForgottenEmailAddress.Text.Trim
        Dim Username As String = txtForgottenUsername.Text.Trim
        If EmailAddress = "" Or Username = "" Then Exit Sub 'user did not enter anything
        Me.Cursor = Cursors.WaitCursor
        Try
            ' An empty result means the request succeeded. Any other text is shown as-is in the
            ' status bar.
            Dim Res As String = General.Cylavio.ForgotPassword(EmailAddress, Username)
            If Res = "" Then
                General.Status("Password sent to you by email")
            Else 'res is error message
                General.Status(Res)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error retrieving user details", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Sub ResetPassword()
        If DemoMode Then Exit Sub

        Dim f As New ChangePassword
        If f.ShowDialog = DialogResult.OK Then
            Dim NewPsw As String = f.NewPassword
            Me.Cursor = Cursors.WaitCursor
            ' The current stored credentials go with the new password. An empty result counts as
            ' success; otherwise the stored password stays unchanged.
            Dim res As String = VS.OwnerResetPassword(General.Username, General.Password, NewPsw, General.UserID)
            If res = "" Then
                txtPassword.Text = NewPsw
                ' General.Password is updated so later calls made with the stored credentials,
                ' such as SaveUser, use the new password.
                General.Password = NewPsw
                Status("Password updated")
            End If
            Me.Cursor = Cursors.Default
        End If
        ' A form opened with ShowDialog is not disposed when it closes, so it is disposed here on
        ' both the OK and cancel paths.
        f.Dispose()
    End Sub

    Private Sub btnCancelForgottenPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelForgottenPassword.Click
        btnForgottenPassword.HideDropDown()
    End Sub

    Private Sub btnGoToDashboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoToDashboard.Click
        GotoDashboard()
    End Sub

    Sub GotoDashboard()
        ' A StartupDashboardScreen setting of 0 leaves the user on the current screen.
        If My.Settings.StartupDashboardScreen = 0 Then Exit Sub ' then Exit and stay on property option screen

        ' The dashboard needs at least one row in the first table of dsPropertyList; otherwise the
        ' user is told to add a property.
        If dsPropertyList.Tables(0).Rows.Count > 0 Then
            My.Forms.frmCylavio.ShowDashboard()
        Else
            MsgBoxDX("You need to add at least 1 property before the dashboard can be viewed", "Add property", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub txtUserPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserPassword.GotFocus
        txtUserPassword.SelectAll()
    End Sub

    Private Sub txtUserPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserPassword.KeyPress
        ' Enter in this box signs in the same way as Enter in the password box.
        If e.KeyChar = Chr(Keys.Enter) Then
            Login(False)
        End If
    End Sub

#End Region

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start opens the fixed web address with the system's default handler for it.
        System.Diagnostics.Process.Start("http://www.rentalsoftware.example/rentalexchange/whatisrentalexchange.aspx")
    End Sub

    Private Sub RadioGroup1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioGroup1.SelectedIndexChanged
    End Sub

End Class
