''' <summary>
''' A form that gathers a new account's title, names, email, telephone, username and password,
''' checks them and passes them to Cylavio.SignupNewUser. Load sets the layout from the shared
''' LoggedOn and eUser.MC flags: with nobody logged on it shows the telephone field and reads as a
''' user sign-up, otherwise it hides it and reads as owner creation. The add button runs CreateUser,
''' which marks every bad field through Error1 before stopping. After a successful sign-up by
''' someone who is neither MC nor logged on, it logs the new user on through PnlAccount, then
''' closes.
''' </summary>
Public Class frmAddNewUser
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Public Sub CreateUser()
        ' In DemoMode nothing is checked or created, and the form stays open.
        If DemoMode Then Exit Sub
        ' bError gathers failures so that every field gets its error icon set or cleared in one
        ' pass, rather than stopping at the first bad field.
        Dim bError As Boolean = False
        If txtFirstName.Text.Trim = "" Then
            Me.Cursor = Cursors.Default
            Error1.SetError(txtFirstName, "You must enter First Name")
            bError = True
        Else
            Error1.SetError(txtFirstName, "")
        End If

        If txtLastName.Text.Trim = "" Then
            Me.Cursor = Cursors.Default
            Error1.SetError(txtLastName, "You must enter Last Name")
            bError = True
        Else
            Error1.SetError(txtLastName, "")
        End If

        ' The email only has to be non-empty and contain "@", so "a@" passes and "abc" fails.
        If txtEmailAddress.Text.Trim = "" Or InStr(txtEmailAddress.Text.Trim, "@") = 0 Then
            Me.Cursor = Cursors.Default
            Error1.SetError(txtEmailAddress, "You must enter a valid email address")
            bError = True
        Else
            Error1.SetError(txtEmailAddress, "")
        End If

        ' The telephone is required only when nobody is logged on, which matches Load hiding the
        ' field otherwise. In that case any old error on it is cleared.
        If Not LoggedOn Then
            If txtTelephone.Text.Trim = "" Then
                Me.Cursor = Cursors.Default
                Error1.SetError(txtTelephone, "You must enter your contact number")
                bError = True
            Else
                Error1.SetError(txtTelephone, "")
            End If
        Else
            Error1.SetError(txtTelephone, "")
        End If

        If txtNewUserName.Text.Trim = "" Then
            Me.Cursor = Cursors.Default
            Error1.SetError(txtNewUserName, "You must enter a User Name")
            bError = True
        Else
            Error1.SetError(txtNewUserName, "")
        End If

        If txtNewPassword.Text.Trim = "" Then
            Me.Cursor = Cursors.Default
            Error1.SetError(txtNewPassword, "You must enter a Password")
            bError = True
        Else
            Error1.SetError(txtNewPassword, "")
        End If

        If bError = True Then
            Status("Please correct error")
            Exit Sub
        Else
            Status("")
        End If

        Dim newClientID As Integer
        Try
            Dim strStatus As String
            newClientID = 0
            ' An MC user passes their own UserID as newClientID. Anyone else passes 0.
            If eUser.MC Then
                newClientID = UserID
            Else
                newClientID = 0
            End If

            strStatus = Cylavio.SignupNewUser(txtNewUserName.Text.Trim, _
                                             txtNewPassword.Text.Trim, _
                                             txtEmailAddress.Text.Trim, _
                                             txtTelephone.Text.Trim, _
                                             cmbTitle.Text, _
                                             txtFirstName.Text.Trim, _
                                             txtLastName.Text.Trim, _
                                             newClientID, _
                                             "Added by MC", _
                                             False, _
                                             ckSendWelcomeEmail.Checked)

            ' SignupNewUser answers with a status string. "1" and "2" show a message and leave the
            ' form open for correction. Any other value is treated as success.
            Select Case strStatus
                Case "1"
                    MsgBox("This username already exists. Please choose a different username", MsgBoxStyle.Information, "User Exists")
                    Exit Sub
                Case "2"
                    MsgBox("Please ensure all details have been completed.", MsgBoxStyle.Information, "Email Exists")
                    Exit Sub
            End Select

            ' Auto log-on applies only to self sign-up. PnlAccount's boxes are filled too, so its
            ' fields match the new account.
            If Not eUser.MC And Not LoggedOn Then
                'Auto Log On
                PnlAccount.txtUserName.Text = txtNewUserName.Text.Trim
                PnlAccount.txtPassword.Text = txtNewPassword.Text.Trim
                PnlAccount.LogOn(txtNewUserName.Text.Trim, txtNewPassword.Text.Trim, "", False)
            End If
            Me.Close()

        Catch ex As Exception
            ' An exception from sign-up or log-on is reported, LoggedOn is reset to False, and the
            ' form stays open.
            MsgBox("The following error occurred adding your new user:" & vbNewLine & _
                                         vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Error")
            LoggedOn = False
            Exit Sub
        End Try
    End Sub

    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        CreateUser()
    End Sub

    Private Sub frmAddNewUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only MC users see the welcome-email choice. Its checked state is still sent to
        ' SignupNewUser either way.
        If eUser.MC Then
            ckSendWelcomeEmail.Visible = True
        Else
            ckSendWelcomeEmail.Visible = False
        End If

        If Not LoggedOn Then
            lblTelephone.Visible = True
            txtTelephone.Visible = True
            ' When nobody is logged on, the welcome email defaults to being sent.
            ckSendWelcomeEmail.Checked = True
            btnAddNew.Text = "Create User"
            Me.Text = "Create New User Account"
        Else
            lblTelephone.Visible = False
            txtTelephone.Visible = False
            btnAddNew.Text = "Create Owner"
            Me.Text = "Create New Owner"
        End If
        txtFirstName.Focus()
    End Sub

    Private Sub txtNewUserName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewUserName.KeyPress
        ' Only letters, digits and backspace reach the username box. Every other keystroke is
        ' swallowed by setting Handled.
        If Char.IsLetterOrDigit(e.KeyChar) Then
            e.Handled = False
        Else
            If Asc(e.KeyChar) = Keys.Back Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtNewUserName_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNewUserName.EditValueChanged

    End Sub
End Class
