' Collects the details of a new property in a dialog and publishes them through shared global
' variables rather than returning them. Each control's change handler copies its value into a
' matching g* variable, so the globals always track what is on screen. On load the form resets the
' controls and globals to defaults. It then fills the owner lookup from VS.GetApprovedUsers and
' sets its value to 0. OK refuses to close while that value is still 0, so the caller sees
' DialogResult.OK only once an owner has been chosen and gUserID holds that owner's ID.
Partial Public Class AddProperty

    Inherits System.Windows.Forms.Form

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' 0 is the value GetUsers assigns after binding, so it means no owner has been picked yet.
        If UserEdit.EditValue = 0 Then

            MsgBoxDX("You must select an Owner", "Select owner", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub radRentalHome_CheckedChanged(sender As Object, e As EventArgs) Handles radRentalHome.CheckedChanged

        If radRentalHome.Checked = True Then

            gRentalHome = True

        Else

            gRentalHome = False

        End If

    End Sub

    Private Sub AddProperty_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The link is disabled only when access control is on and the user lacks the create-owner
        ' right; its visibility is decided separately by eUser.MC below.
        If eUser.AccessControl.EnableAccessControl = True And eUser.AccessControl.UA_CreateNewOwner = False Then

            linkCreateAccount.Enabled = False

        Else

            linkCreateAccount.Enabled = True

        End If

        ' The globals are set here as well as the controls, because a radio button that is already
        ' checked fires no CheckedChanged event and would leave gRentalHome stale.
        radRentalHome.Checked = True
        gRentalHome = True

        txtPropertyName.Text = ""
        gPropertyName = ""

        ' ------ Added 03.12.2012--------
        gArea = 0

        '-------- End addition 03.12.2012---------

        '-------- Added 07/06/2012 for booking module-------

        txtFloorArea.Text = 0
        cmbBedrooms.Text = "3"
        gBedrooms = "3"

        gBathrooms = "2"
        cmbBathrooms.Text = "2"
        gSleeps = 6
        cmbSleeps.Text = "6"
        gPrice = 0
        txtAskingPrice.Text = "0"

        '-------- End addition 07/06/2012 for booking module-------

        If eUser.MC = True Then

            Me.linkCreateAccount.Visible = True

        Else

            Me.linkCreateAccount.Visible = False

        End If

        GetUsers()

    End Sub

    Public Sub GetUsers()

        Dim ds As DataSet

        ' The lookup shows each owner's Name and stores their ID, which UserEdit_EditValueChanged
        ' copies into gUserID.
        ds = VS.GetApprovedUsers(Username, Password, UserID)

        UserEdit.Properties.DataSource = ds.Tables("Users")
        UserEdit.Properties.DisplayMember = "Name"
        UserEdit.Properties.ValueMember = "ID"

        ' Clearing the selection here also applies after a new account is created, so an owner
        ' must be picked again.
        UserEdit.EditValue = 0

        txtPropertyName.Focus()

    End Sub
    Private Sub txtPropertyName_TextChanged(sender As Object, e As EventArgs) Handles txtPropertyName.TextChanged

        gPropertyName = txtPropertyName.Text.Trim

    End Sub

    Private Sub radForSale_CheckedChanged(sender As Object, e As EventArgs) Handles radForSale.CheckedChanged

        If radForSale.Checked = True Then

            lblAskingPrice.Visible = True
            txtAskingPrice.Visible = True

        Else

            lblAskingPrice.Visible = False
            txtAskingPrice.Visible = False

        End If

    End Sub

    Private Sub cmbBedrooms_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBedrooms.SelectedIndexChanged

        gBedrooms = cmbBedrooms.Text

    End Sub

    Private Sub cmbBathrooms_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBathrooms.SelectedIndexChanged

        gBathrooms = cmbBathrooms.Text

    End Sub

    Private Sub txtFloorArea_TextChanged(sender As Object, e As EventArgs) Handles txtFloorArea.TextChanged

        ' Val reads the leading number, so "120 m2" gives 120, and empty or non-numeric text gives
        ' 0.
        gArea = Val(txtFloorArea.Text)

    End Sub

    Private Sub txtAskingPrice_TextChanged(sender As Object, e As EventArgs) Handles txtAskingPrice.TextChanged

        gPrice = Val(txtAskingPrice.Text)

    End Sub

    Private Sub cmbSleeps_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeps.SelectedIndexChanged

        gSleeps = cmbSleeps.Text

    End Sub

    Private Sub UserEdit_EditValueChanged(sender As Object, e As EventArgs) Handles UserEdit.EditValueChanged

        gUserID = UserEdit.EditValue

    End Sub

    Private Sub linkCreateAccount_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkCreateAccount.LinkClicked

        frmCylavio.CreateUser()
        ' The owner list is reloaded so that an account just created by CreateUser can be
        ' selected.
        GetUsers()

    End Sub

    Private Sub UserEdit_TextChanged(sender As Object, e As EventArgs) Handles UserEdit.TextChanged
        txtPropertyName.Focus()
    End Sub
End Class
