''' <summary>
''' A DevExpress wizard that adds a rental property for an owner, and can first create that owner.
''' SelectedPageChanging steers the page order: it sends the user to the owner picker or the
''' new-owner page, and it skips the picker when GetOwners finds no owners. NextClick validates the
''' page being left and calls the remote service for it. It sets e.Handled to keep the user on that
''' page when something fails. The handlers share CurrentOwnerCount, the gleOwner selection and
''' ckExistingOwner, so a new owner created on one page is preselected on the property page.
''' </summary>
Public Class frmAddPropertyWizard
    ''' <summary>
    ''' Row count from the most recent GetOwners call; SelectedPageChanging reads it to decide
    ''' whether the owner picker can be shown at all.
    ''' </summary>
    Dim CurrentOwnerCount As Integer
    ''' <summary>
    ''' Holds the ID returned by the most recent successful AddNewProperty call.
    ''' </summary>
    Dim NewPropertyID As Integer
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The AOA category panel appears only when the logged-in user has the AOA flag set.
        pnlAOACategory.Visible = eUser.AOAEnabed
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Does the work for the page being left. Setting e.Handled = True cancels the page change, so
    ''' the user stays put to correct input or read the error.
    ''' </summary>
    Private Sub WizardControl1_NextClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.NextClick
        If e.Page Is wizCreateProperty Then
            'check to see everything is entered
            Dim AOACategoryID As Integer
            Dim PropertyID As Integer
            Dim PropertyName As String = txtPropertyName.EditValue.ToString.Trim
            If PropertyName = "" Then
                txtPropertyName.ErrorText = "Please enter a property name"
                e.Handled = True
                Exit Sub
            End If
            ' A missing or non-positive owner ID closes the whole wizard rather than just blocking
            ' the page.
            If gleOwner.EditValue <= 0 Then
                MsgBoxDX("An error occurred getting the Owner ID.", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Handled = True
                Me.Close()
                Exit Sub
            End If

            ' The demo check comes after field validation, so input errors are reported before the
            ' wizard is closed.
            If DemoMode Then
                Me.Cursor = Cursors.Default
                MsgBoxDX("You cannot add a property in demo mode.", "Demo Mode", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Handled = True
                Me.Close()
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ' Val takes the leading numeric part of the category value; no selection sends 0.
            AOACategoryID = If(gleAOACategory.EditValue Is Nothing, 0, Val(gleAOACategory.EditValue.ToString))

            ' The service returns either a status code or the new property's ID in the same
            ' integer. The Select below treats 0 to 5 as failures and anything else as the ID,
            ' e.g. 3 means a duplicate name while 1234 carries on.
            PropertyID = VS.AddNewProperty(Username, Password, UserID, gleOwner.EditValue, cmbSleeps.EditValue, _
    PropertyName, True, 0, cmbBedrooms.EditValue, cmbBathrooms.EditValue, 0, _
    ckAOAProperty.Checked, AOACategoryID)
            Me.Cursor = Cursors.Default
            Select Case PropertyID
                Case 0
                    XtraMessageBox.Show("Could not add this property (error code 0)", "Error adding property", MessageBoxButtons.OK)
                    e.Handled = True
                    Exit Sub
                Case 1
                    XtraMessageBox.Show("Could not add this property (error code 1) as you are not licensed to add any more properties.", "Error adding property", MessageBoxButtons.OK)
                    e.Handled = True
                    Exit Sub
                Case 2
                    XtraMessageBox.Show("Could not add this property (error code 2)", "Error adding property", MessageBoxButtons.OK)
                    e.Handled = True
                    Exit Sub
                Case 3
                    XtraMessageBox.Show("Could not add this property (error code 3). You already have a property with this name.", "Error adding property", MessageBoxButtons.OK)
                    e.Handled = True
                    Exit Sub
                Case 4
                    XtraMessageBox.Show("Could not add this property (error code 4)", "Error adding property", MessageBoxButtons.OK)
                    e.Handled = True
                    Exit Sub
                Case 5
                    XtraMessageBox.Show("Could not add this property (error code 5)", "Error adding property", MessageBoxButtons.OK)
                    e.Handled = True
                    Exit Sub
            End Select

            ' Only reached when the returned value fell outside 0 to 5.
            NewPropertyID = PropertyID

            ' Copies the owner, name and new ID into labels for display.
            lblOwner.Text = gleOwner.Text
            lblPropertyName.Text = txtPropertyName.EditValue
            lblPropertyID.Text = PropertyID

            ' The main form's lists are refreshed first so the new ID exists in PL's data source
            ' before it is selected.
            frmCylavio.RefreshOwnerPropertyLists(UserID)

            frmCylavio.PL.EditValue = PropertyID


        End If
        ' A separate If rather than ElseIf, but e.Page is a single page, so at most one block
        ' runs.
        If e.Page Is wizAddNewOwner Then
            Dim NewUserName As String = txtNewUserName.EditValue.ToString.Trim
            Dim NewPassword As String = txtNewPassword.EditValue.ToString.Trim
            Dim NewEmail As String = txtEmailAddress.EditValue.ToString.Trim
            ' Title is neither trimmed nor required, unlike the other fields.
            Dim NewTitle As String = cmbTitle.EditValue
            Dim NewFirstName As String = txtFirstName.EditValue.ToString.Trim
            Dim NewLastName As String = txtLastName.EditValue.ToString.Trim
            Dim NewOwnerUserID As Integer


            If NewUserName = "" Then
                txtNewUserName.ErrorText = "Please enter a username"
                e.Handled = True
                Exit Sub
            End If
            If NewPassword = "" Then
                txtNewPassword.ErrorText = "Please enter a password"
                e.Handled = True
                Exit Sub
            End If
            If NewEmail = "" Then
                txtEmailAddress.ErrorText = "Please enter valid email address"
                e.Handled = True
                Exit Sub
            End If
            If NewFirstName = "" Then
                txtFirstName.ErrorText = "Please enter First Name"
                e.Handled = True
                Exit Sub
            End If
            If NewLastName = "" Then
                txtLastName.ErrorText = "Please enter Last Name"
                e.Handled = True
                Exit Sub
            End If
            If DemoMode Then
                Me.Cursor = Cursors.Default
                MsgBoxDX("You cannot add a new Owner in demo mode.", "Demo Mode", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Handled = True
                Me.Close()
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' SignupNewUser returns either a status code or the new owner's user ID; the current
            ' user is passed as the parent account.
            NewOwnerUserID = Cylavio.SignupNewUser(NewUserName, NewPassword, NewEmail, "", NewTitle, NewFirstName, NewLastName, UserID, "Added by MC", False, ckSendWelcomeEmail.Checked)

            Me.Cursor = Cursors.Default

            ' The integer result is compared with string literals, relying on VB's implicit
            ' conversion: 1 flags a taken username, and 2 silently keeps the user on the page.
            Select Case NewOwnerUserID
                Case "1"
                    txtNewUserName.ErrorText = "Username already exists"
                    e.Handled = True
                    Exit Sub
                Case "2"
                    e.Handled = True
                    Exit Sub
                Case Else
                    ' Reloads owners so the new ID is in gleOwner's data source before selecting
                    ' it. Checking ckExistingOwner makes Back from the property page return to the
                    ' picker.
                    GetOwners()

                    gleOwner.EditValue = NewOwnerUserID
                    ckExistingOwner.Checked = True

            End Select

        End If

    End Sub

    Private Sub WizardControl1_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardPageChangedEventArgs) Handles WizardControl1.SelectedPageChanged
        If e.Page Is wizCreateProperty Then
            wizCreateProperty.DescriptionText = "Create Propert for Owner: " & gleOwner.Text
        End If
    End Sub

    ''' <summary>
    ''' Runs before the page switch and rewrites e.Page, so the visible order depends on the owner
    ''' choice rather than on page order.
    ''' </summary>
    Private Sub WizardControl1_SelectedPageChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl1.SelectedPageChanging

        ' Leaving the picker forwards goes straight to property creation for an existing owner,
        ' otherwise to the new-owner form.
        If e.PrevPage Is wizSelectOwner And e.Direction = DevExpress.XtraWizard.Direction.Forward Then
            If ckExistingOwner.Checked = True Then
                e.Page = wizCreateProperty
            Else
                e.Page = wizAddNewOwner
            End If
        End If
        ' Going Back from property creation mirrors the forward route, returning to whichever
        ' owner page applies.
        If e.PrevPage Is wizCreateProperty And e.Direction = DevExpress.XtraWizard.Direction.Backward Then
            If ckExistingOwner.Checked = True Then
                e.Page = wizSelectOwner
            Else
                e.Page = wizAddNewOwner
            End If
        End If

        ' Tests the possibly redirected target, reloading owners every time the picker is entered.
        ' With zero owners the picker is skipped: forwards to the new-owner page, backwards to the
        ' welcome page. Otherwise the global OwnerUserID is preselected.
        If e.Page Is wizSelectOwner Then
            GetOwners()
            If CurrentOwnerCount = 0 Then
                If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                    e.Page = wizAddNewOwner
                Else
                    e.Page = wizWelcomePage
                End If

            Else
                gleOwner.EditValue = OwnerUserID
            End If
        End If

    End Sub

    ''' <summary>
    ''' Binds the first table from the service to the owner lookup and records its row count for the
    ''' page routing.
    ''' </summary>
    Sub GetOwners()
        Me.Cursor = Cursors.WaitCursor
        Dim TotalOwners As Integer
        Dim ds As DataSet
        ds = VS.GetOwnerDetails(Username, Password, UserID)
        Me.Cursor = Cursors.Default
        TotalOwners = ds.Tables(0).Rows.Count

        gleOwner.Properties.DataSource = ds.Tables(0)
        CurrentOwnerCount = ds.Tables(0).Rows.Count
    End Sub

    ''' <summary>
    ''' The owner picker is usable only while the existing-owner option is ticked.
    ''' </summary>
    Private Sub ckExistingOwner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckExistingOwner.CheckedChanged
        If ckExistingOwner.Checked = True Then
            gleOwner.Enabled = True
        Else
            gleOwner.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Categories are fetched each time the box is ticked. Unticking only disables the lookup,
    ''' leaving the last list and selection in place, and NextClick still reads that selection.
    ''' </summary>
    Private Sub ckAOAProperty_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckAOAProperty.CheckedChanged
        gleAOACategory.Enabled = ckAOAProperty.Checked
        If ckAOAProperty.Checked Then
            Me.Cursor = Cursors.WaitCursor
            Dim ds As DataSet
            ds = VS.GetAOACategories(Username, Password, UserID)
            gleAOACategory.Properties.DataSource = ds.Tables(0)
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub gleAOACategory_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles gleAOACategory.EditValueChanged

    End Sub

    Private Sub gleAOACategory_Popup(sender As System.Object, e As System.EventArgs) Handles gleAOACategory.Popup

    End Sub
End Class
