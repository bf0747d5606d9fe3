' Binds every permission editor to the access-control binding source, writes pending permission
' edits back through Cylavio service calls, and manages the user list: adding, renaming, changing
' a password and deleting users. Each of those user actions calls SaveACL before its own service
' call, so unsaved permission edits go out first, and calls GetUsers after a successful change.
' Every service call here returns an empty string on success and an error text otherwise. Row
' selection and grid row validation both run EnableDisableOptions to gate the permission panels
' and buttons, while each section's master checkbox enables or disables that section's panels.
Imports PelveNex.General
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports PelveNex.CylavioS

Partial Public Class panelAccessControl
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Adds one EditValue binding per permission editor; each column name matches the control name,
    ''' so a new permission needs a control, a column and a line here. The guard matters because
    ''' WinForms throws ArgumentException when a second binding is added for the same property of a
    ''' control.
    ''' </summary>
    Sub BindControls()
        ' A Static local in an instance method keeps its value per instance of the control, so
        ' each panel binds once.
        Static bound As Boolean = False

        If bound Then Exit Sub

        With Me
            'Cylavio Webiste 
            .WS_TMA.DataBindings.Add("EditValue", BSAccessControl, "WS_TMA")
            .WS_Themes.DataBindings.Add("EditValue", BSAccessControl, "WS_Themes")
            .WS_HomepageTopParagraph.DataBindings.Add("EditValue", BSAccessControl, "WS_HomepageTopParagraph")
            .WS_HomepageBottomParagraph.DataBindings.Add("EditValue", BSAccessControl, "WS_HomepageBottomParagraph")
            .WS_MCServicesPage.DataBindings.Add("EditValue", BSAccessControl, "WS_MCServicesPage")
            .WS_ContactForm.DataBindings.Add("EditValue", BSAccessControl, "WS_ContactForm")
            .WS_Testimonials.DataBindings.Add("EditValue", BSAccessControl, "WS_Testimonials")
            .WS_CustomWebPages.DataBindings.Add("EditValue", BSAccessControl, "WS_CustomWebPages")
            .WS_SearchEngineOptimization.DataBindings.Add("EditValue", BSAccessControl, "WS_SearchEngineOptimization")
            .WS_DomainNames.DataBindings.Add("EditValue", BSAccessControl, "WS_DomainNames")
            .WS_GeneralSettings.DataBindings.Add("EditValue", BSAccessControl, "WS_GeneralSettings")
            .WS_WebImageLibrary.DataBindings.Add("EditValue", BSAccessControl, "WS_WebImageLibrary")
            .WS_WebAnalytics.DataBindings.Add("EditValue", BSAccessControl, "WS_WebAnalytics")
            .WS_ViewWebEnquiries.DataBindings.Add("EditValue", BSAccessControl, "WS_ViewWebEnquiries")
            .WS_PropertySortOrder.DataBindings.Add("EditValue", BSAccessControl, "WS_PropertySortOrder")
            .WS_Descriptions.DataBindings.Add("EditValue", BSAccessControl, "WS_Descriptions")
            .WS_CommunityDescription.DataBindings.Add("EditValue", BSAccessControl, "WS_CommunityDescription")
            .WS_ImageGallery.DataBindings.Add("EditValue", BSAccessControl, "WS_ImageGallery")
            .WS_DisplayOptions.DataBindings.Add("EditValue", BSAccessControl, "WS_DisplayOptions")
            .WS_MediaPlayerSettings.DataBindings.Add("EditValue", BSAccessControl, "WS_MediaPlayerSettings")
            .WS_360Tour.DataBindings.Add("EditValue", BSAccessControl, "WS_360Tour")
            .WS_Video.DataBindings.Add("EditValue", BSAccessControl, "WS_Video")
            .WS_EmbedHTMLCodes.DataBindings.Add("EditValue", BSAccessControl, "WS_EmbedHTMLCodes")
            'Property Details
            .PD_TMA.DataBindings.Add("EditValue", BSAccessControl, "PD_TMA")
            .PD_PropertyNameLocation.DataBindings.Add("EditValue", BSAccessControl, "PD_PropertyNameLocation")
            .PD_PropertyFeatures.DataBindings.Add("EditValue", BSAccessControl, "PD_PropertyFeatures")


            .MC_TMA.DataBindings.Add("EditValue", BSAccessControl, "MC_TMA")
            .MC_Dashboard.DataBindings.Add("EditValue", BSAccessControl, "MC_Dashboard")
            .MC_ManageOwners.DataBindings.Add("EditValue", BSAccessControl, "MC_ManageOwners")
            .MC_BookingsSchedule.DataBindings.Add("EditValue", BSAccessControl, "MC_BookingsSchedule")
            .MC_BookingsList.DataBindings.Add("EditValue", BSAccessControl, "MC_BookingsList")
            .MC_CleaningSchedule.DataBindings.Add("EditValue", BSAccessControl, "MC_CleaningSchedule")
            .MC_SalesTouristTaxReports.DataBindings.Add("EditValue", BSAccessControl, "MC_SalesTouristTaxReports")
            .MC_Inventories.DataBindings.Add("EditValue", BSAccessControl, "MC_Inventories")
            .MC_ScheduleReminders.DataBindings.Add("EditValue", BSAccessControl, "MC_ScheduleReminders")
            .MC_Contacts.DataBindings.Add("EditValue", BSAccessControl, "MC_Contacts")
            .MC_CreditCardProcessing.DataBindings.Add("EditValue", BSAccessControl, "MC_CreditCardProcessing")
            .MC_MCSpecificPropertyDetails.DataBindings.Add("EditValue", BSAccessControl, "MC_MCSpecificPropertyDetails")
            .MC_WorksOrders.DataBindings.Add("EditValue", BSAccessControl, "MC_WorksOrders")
            .MC_BillPaymentAssets.DataBindings.Add("EditValue", BSAccessControl, "MC_BillPaymentAssets")
            .MC_GeneralSettings.DataBindings.Add("EditValue", BSAccessControl, "MC_GeneralSettings")
            .MC_Reporting.DataBindings.Add("EditValue", BSAccessControl, "MC_Reporting")
            .MC_CopyDataLocally.DataBindings.Add("EditValue", BSAccessControl, "MC_CopyDataLocally")
            .MC_NewsLettersTemplates.DataBindings.Add("EditValue", BSAccessControl, "MC_NewsLettersTemplates")

            .MC_BookingAgents.DataBindings.Add("EditValue", BSAccessControl, "MC_BookingAgents")
            .MC_OwnerAccount.DataBindings.Add("EditValue", BSAccessControl, "MC_OwnerAccount")
            .MC_RecurringPayments.DataBindings.Add("EditValue", BSAccessControl, "MC_RecurringPayments")
            .MC_ProcessCleans.DataBindings.Add("EditValue", BSAccessControl, "MC_ProcessCleans")
            .MC_FinalizeMonth.DataBindings.Add("EditValue", BSAccessControl, "MC_FinalizeMonth")

            .BM_TMA.DataBindings.Add("EditValue", BSAccessControl, "BM_TMA")
            .BM_ViewMCOwnerRates.DataBindings.Add("EditValue", BSAccessControl, "BM_ViewMCOwnerRates")

            .QM_TMA.DataBindings.Add("EditValue", BSAccessControl, "QM_TMA")
            .QM_GetQuote.DataBindings.Add("EditValue", BSAccessControl, "QM_GetQuote")
            .QM_QuoteSettings.DataBindings.Add("EditValue", BSAccessControl, "QM_QuoteSettings")
            .QM_EditRates.DataBindings.Add("EditValue", BSAccessControl, "QM_EditRates")
            .QM_CartSettings.DataBindings.Add("EditValue", BSAccessControl, "QM_CartSettings")
            .QM_ViewSavedQuotes.DataBindings.Add("EditValue", BSAccessControl, "QM_ViewSavedQuotes")

            .UA_CreateNewOwner.DataBindings.Add("EditValue", BSAccessControl, "UA_CreateNewOwner")
            .UA_UserChangeTracking.DataBindings.Add("EditValue", BSAccessControl, "UA_UserChangeTracking")
            .UA_EditAccountDetails.DataBindings.Add("EditValue", BSAccessControl, "UA_EditAccountDetails")
            .UA_IPRestrictions.DataBindings.Add("EditValue", BSAccessControl, "UA_IPRestrictions")
            .UA_CreditCardDetails.DataBindings.Add("EditValue", BSAccessControl, "UA_CreditCardDetails")

            .AddNewProperty.DataBindings.Add("EditValue", BSAccessControl, "AddNewProperty")
            .DeleteProperty.DataBindings.Add("EditValue", BSAccessControl, "DeleteProperty")

            .AccessCRS.DataBindings.Add("EditValue", BSAccessControl, "AccessCRS")

            .GotoDashboardOnLogon.DataBindings.Add("EditValue", BSAccessControl, "GotoDashboardOnLogon")
            ' This is the only binding where the control name (ckAllowVoidingOfChecks) differs
            ' from the column name (AllowVoidingOfChecks).
            .ckAllowVoidingOfChecks.DataBindings.Add("EditValue", BSAccessControl, "AllowVoidingOfChecks")

        End With

        ' The flag is set only after every Add has succeeded, so a call that throws part way
        ' leaves it unset.
        bound = True

    End Sub

    ''' <summary>
    ''' Sends only the changed rows of dsAccessControl and calls AcceptChanges on success, so the
    ''' next HasChanges is False. When the service returns an error, the changes stay pending and
    ''' are sent again on the next call. In demo mode it exits before EndEdit, so nothing is
    ''' committed or sent.
    ''' </summary>
    Sub SaveACL()
        If DemoMode Then Exit Sub

        ' EndEdit pushes the current row's in-progress edit into the dataset. Without it, a
        ' checkbox toggled just before saving would not count in HasChanges.
        BSAccessControl.EndEdit()

        Try
            If dsAccessControl.HasChanges Then
                Cursor = Cursors.WaitCursor
                Status("Saving ACL")

                ' GetChanges holds only the added, modified and deleted rows, not the whole table.
                Dim ret As String = Cylavio.UpdateAccessControlList(Username, Password, UserID, dsAccessControl.GetChanges)

                If ret = "" Then
                    Status("")
                    dsAccessControl.AcceptChanges()
                Else
                    MsgBoxDX("Error saving Access Control settings: " & ret, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Restored on both the success and the error branch. When nothing has changed, the
                ' cursor is never set to WaitCursor.
                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            ' The exception skips the reset above, so the cursor is restored here as well.
            Cursor = Cursors.Default
            MsgBoxDX("Error saving Access Control settings: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        btnAddUser.HideDropDown()
    End Sub

    ''' <summary>
    ''' The drop-down is hidden before the demo check, so it closes even in demo mode. The username
    ''' is trimmed but the password is not. Both are checked for blank, so a password of spaces is
    ''' accepted here.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        btnAddUser.HideDropDown()
        If DemoMode = True Then Exit Sub

        SaveACL()

        Dim NewUsername As String = txtNewUsername.Text.Trim
        Dim NewPassword As String = txtNewUserPassword.Text

        If NewUsername = "" Or NewPassword = "" Then
            MsgBoxDX("Username or Password cannot be blank", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            ' txtNewUserPassword.Text is passed directly; it holds the same untrimmed value as
            ' NewPassword.
            Dim ret As String = Cylavio.AddAccessControlList(Username, Password, UserID, NewUsername, txtNewUserPassword.Text, ckAddAsAdministrator.Checked)

            Cursor = Cursors.Default
            If ret = "" Then
                GetUsers()
            Else
                MsgBoxDX("Error Adding User: " & ret, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error Adding User: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' The inputs are cleared after success, after a service error and after an exception, but
        ' not when the blank check exits early, so the user can correct the entry.
        txtNewUsername.Text = ""
        txtNewUserPassword.Text = ""
        ckAddAsAdministrator.Checked = False

    End Sub

    Private Sub btnCancelRenameUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelRenameUser.Click
        btnRenameUser.HideDropDown()
    End Sub

    Private Sub btnCancelChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelChangePassword.Click
        btnChangePassword.HideDropDown()
    End Sub

    Private Sub btnAcceptRenameUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcceptRenameUser.Click
        AcceptRenameUser()
    End Sub

    ''' <summary>
    ''' Used by both the accept button and the Enter key. Validation errors are shown through
    ''' ErrorText, and the drop-down is hidden only after both checks pass, so errors appear in the
    ''' still-open editor. The row's existing Password and Administrator values are sent back
    ''' unchanged, so only the name changes.
    ''' </summary>
    Sub AcceptRenameUser()
        If DemoMode = True Then Exit Sub
        SaveACL()
        ' With no selected row, BSAccessControl.Current cannot supply an ID, so the method stops
        ' after saving.
        If BSAccessControl.Position < 0 Then Exit Sub

        If txtUsername.Text.Trim = "" Then
            txtUsername.ErrorText = "You must enter a username"
            Exit Sub
        End If

        ' Passes the selected row's ID along with the typed name. When this returns True, nothing
        ' is sent and the drop-down stays open.
        If Cylavio.UserControlUsernameAlreadyExists(Username, Password, UserID, txtUsername.Text, BSAccessControl.Current("ID")) Then
            txtUsername.ErrorText = "This username already exists"
            Exit Sub
        Else
            txtUsername.ErrorText = ""
        End If

        btnRenameUser.HideDropDown()
        Dim ret As String = Cylavio.UpdateAccessControl(Username, Password, UserID, BSAccessControl.Current("ID"), txtUsername.Text.Trim, BSAccessControl.Current("Password"), BSAccessControl.Current("Administrator"))
        If ret = "" Then
            ' When the renamed row is the logged-in user's own, the in-memory description is
            ' updated before General.TitleBar is called.
            If BSAccessControl.Current("ID") = eUser.AccessControl.UserID Then
                General.eUser.AccessControl.Description = txtUsername.Text.Trim
            End If
            txtUsername.Text = ""
            GetUsers()
            General.TitleBar()
        Else
            MsgBoxDX("Error updating username:" & ret, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnAcceptChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcceptChangePassword.Click
        AcceptChangePassword()
    End Sub

    ''' <summary>
    ''' Mirrors AcceptRenameUser but keeps the row's Description and Administrator values and sends
    ''' the new password. The blank check trims, so a password of spaces is rejected. The value sent
    ''' is the untrimmed text.
    ''' </summary>
    Sub AcceptChangePassword()
        If DemoMode = True Then Exit Sub
        SaveACL()
        If BSAccessControl.Position < 0 Then Exit Sub

        If txtPassword.Text.Trim = "" Then
            txtPassword.ErrorText = "You must enter a password"
            Exit Sub
        End If

        ' Passwords are checked for duplicates across users, just as names are in
        ' AcceptRenameUser.
        If Cylavio.UserControlPasswordAlreadyExists(Username, Password, UserID, txtPassword.Text, BSAccessControl.Current("ID")) Then
            txtPassword.ErrorText = "This password already exists"
            Exit Sub
        Else
            txtPassword.ErrorText = ""
        End If

        btnChangePassword.HideDropDown()
        Dim ret As String = Cylavio.UpdateAccessControl(Username, Password, UserID, BSAccessControl.Current("ID"), BSAccessControl.Current("Description"), txtPassword.Text, BSAccessControl.Current("Administrator"))
        If ret = "" Then
            txtPassword.Text = ""
            GetUsers()
        Else
            MsgBoxDX("Error changing password:" & ret, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub btnRenameUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenameUser.Click

    End Sub

    Private Sub txtUsername_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsername.EditValueChanged

    End Sub

    ''' <summary>
    ''' Pressing Enter in the rename box confirms the rename like the accept button.
    ''' </summary>
    Private Sub txtUsername_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUsername.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            AcceptRenameUser()
        End If
    End Sub

    Private Sub BSAccessControl_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSAccessControl.CurrentChanged
        EnableDisableOptions()
    End Sub

    ''' <summary>
    ''' Worked cases for the selected row. An Administrator row named "Administrator" (any letter
    ''' case) disables the permission NavBar and both rename and delete. An Administrator row with
    ''' another name disables the NavBar but leaves rename and delete enabled. A non-administrator
    ''' row enables all three. With no row, only the NavBar is disabled and the buttons keep their
    ''' previous state.
    ''' </summary>
    Sub EnableDisableOptions()

        With BSAccessControl
            If .Position >= 0 Then
                ' An administrator row disables the NavBar, since its per-section permissions are
                ' not edited here.
                If .Current("Administrator") Then
                    NavBarControl1.Enabled = False
                    If .Current("Description").ToString.ToLower = "administrator" Then
                        btnRenameUser.Enabled = False
                        btnDeleteUser.Enabled = False
                    Else
                        btnRenameUser.Enabled = True
                        btnDeleteUser.Enabled = True
                    End If
                Else
                    btnRenameUser.Enabled = True
                    btnDeleteUser.Enabled = True
                    NavBarControl1.Enabled = True
                End If
            Else
                NavBarControl1.Enabled = False
            End If

            ' This runs after the branches above and overrides them: the logged-in user's own row
            ' never has delete enabled, which matches the check in btnDeleteUser_Click.
            If .Position >= 0 AndAlso .Current("ID") = eUser.AccessControl.UserID Then btnDeleteUser.Enabled = False
        End With
    End Sub


    Private Sub txtPassword_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            AcceptChangePassword()
        End If
    End Sub

    ''' <summary>
    ''' The demo, selection and own-account checks run before SaveACL, so these early exits send
    ''' nothing. The confirmation comes after SaveACL, so answering No still leaves pending
    ''' permission edits saved.
    ''' </summary>
    Private Sub btnDeleteUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteUser.Click
        If DemoMode = True Then Exit Sub

        If BSAccessControl.Position < 0 Then Exit Sub

        If BSAccessControl.Current("ID") = eUser.AccessControl.UserID Then
            MsgBoxDX("You cannot delete the user you are logged in as", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        SaveACL()

        Try
            ' The selected user's description is appended so the prompt names the user being
            ' deleted.
            Dim msg As String = "Are you sure you want to delete this user?" & vbCrLf & vbCrLf & BSAccessControl.Current("Description")

            ' This exit happens before the cursor is changed, so no reset is needed on this path.
            If MsgBoxDX(msg, "Delete user", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

            Cursor = Cursors.WaitCursor
            ' The row's stored Password is sent along with its ID.
            Dim ret As String = Cylavio.DeleteAccessControlList(Username, Password, UserID, BSAccessControl.Current("Password"), BSAccessControl.Current("ID"))
            If ret = "" Then
                GetUsers()
            Else
                MsgBoxDX("Error deleting user: " & ret, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error deleting user: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' WS_TMA is the master switch for the website section and enables or disables both website
    ''' panels. It fires whenever Checked changes, including when the binding loads a different
    ''' user's value, so the panels follow the selected row.
    ''' </summary>
    Private Sub ckWebsiteSettings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WS_TMA.CheckedChanged
        If WS_TMA.Checked Then
            pnlGeneralWebDetails.Enabled = True
            pnlPropertyWebDetails.Enabled = True
        Else
            pnlGeneralWebDetails.Enabled = False
            pnlPropertyWebDetails.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Enables the property details panel only while PD_TMA is checked.
    ''' </summary>
    Private Sub ckAllowPropertyDetails_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PD_TMA.CheckedChanged
        If PD_TMA.Checked Then
            pnlPropertyDetails.Enabled = True
        Else
            pnlPropertyDetails.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' MC_TMA gates all three management-company panels together.
    ''' </summary>
    Private Sub ckAllowManagementCompany_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MC_TMA.CheckedChanged
        If MC_TMA.Checked Then
            pnlManagementCompanyLeft.Enabled = True
            pnlManagementCompanyRight.Enabled = True
            pnlManagementCompanyOwnerAccounts.Enabled = True
        Else
            pnlManagementCompanyLeft.Enabled = False
            pnlManagementCompanyRight.Enabled = False
            pnlManagementCompanyOwnerAccounts.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables the quotes panel only while QM_TMA is checked.
    ''' </summary>
    Private Sub ckAllowQuotesManager_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QM_TMA.CheckedChanged
        If QM_TMA.Checked Then
            pnlQuotesManager.Enabled = True
        Else
            pnlQuotesManager.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' GotoDashboardOnLogon can be edited only while dashboard access is granted. Disabling it
    ''' leaves its bound value as it was, so a stored True stays True.
    ''' </summary>
    Private Sub MC_Dashboard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MC_Dashboard.CheckedChanged
        If MC_Dashboard.Checked Then
            GotoDashboardOnLogon.Enabled = True
        Else
            GotoDashboardOnLogon.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Cancels in-grid editing when the selected row is named "administrator" (any letter case), so
    ''' that row cannot be edited in the grid. The name is read from BSAccessControl.Current.
    ''' </summary>
    Private Sub GridViewAccessControl_ShowingEditor(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridViewAccessControl.ShowingEditor
        With BSAccessControl
            If .Position >= 0 Then
                If .Current("Description").ToString.ToLower = "administrator" Then e.Cancel = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Every row is accepted. The handler is used only to refresh the enabled state after a grid
    ''' edit, such as toggling Administrator.
    ''' </summary>
    Private Sub GridViewAccessControl_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles GridViewAccessControl.ValidateRow
        e.Valid = True
        EnableDisableOptions()
    End Sub

End Class
