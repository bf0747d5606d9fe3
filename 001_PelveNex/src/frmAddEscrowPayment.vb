' Collects an escrow payment and sends it to the VS service. On load, one dataset from
' VS.GetEscrowAddPaymentDetails fills the property, contact and category lookups and sets their
' defaults. btnOK_Click checks for a payment method when the accounts module is enabled, then
' AddPayment reads the editors, checks the description and calls one of two service methods,
' chosen by the property value. Afterwards it shows any error text, refreshes the escrow panel
' when needed and closes the form.
Imports DevExpress.XtraEditors.Repository
Public Class frmAddEscrowPayment
    Dim dsAddPaymentDetails As DataSet
    Private Sub frmAddEscrowPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        dsAddPaymentDetails = VS.GetEscrowAddPaymentDetails(General.Username, General.Password, UserID)
        grdProperty.Properties.DataSource = dsAddPaymentDetails.Tables("Properties")
        ' Preselects the property the user is currently working on.
        grdProperty.EditValue = General.PropertyID

        'Set the date to a default of now
        dteStatementDate.EditValue = DateTime.Now.Date

        grdContact.Properties.DataSource = dsAddPaymentDetails.Tables("Contacts")
        grdContact.EditValue = 0

        grdCategory.Properties.DataSource = dsAddPaymentDetails.Tables("EscrowCategories")
        grdCategory.EditValue = 1

        radPaymentMethod.Enabled = eUser.AccountsModuleEnabled
        ' Clearing the value makes the user pick a method, because btnOK_Click rejects Nothing
        ' while the module is enabled.
        If eUser.AccountsModuleEnabled Then radPaymentMethod.EditValue = Nothing

        Me.Cursor = Cursors.Default
    End Sub
    Public Sub AddPayment()
        Dim intProperty As Integer = grdProperty.EditValue
        Dim dtePaymentDate As Date = ConvertDateKindToUnspecified(dteStatementDate.EditValue)
        Dim strDescription As String = txtDescription.EditValue
        Dim decAmount As Decimal = txtAmount.EditValue
        Dim intContact As Integer = grdContact.EditValue
        Dim intEscrowCategoryID As Integer = grdCategory.EditValue
        ' An unselected method (Nothing) converts to 0 here.
        Dim intPaymentMethod As Integer = radPaymentMethod.EditValue
        ' VB treats Nothing as equal to "", so an empty editor is rejected as well.
        If strDescription = "" Then
            MsgBoxDX("You must enter a description", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' In demo mode nothing is saved and the form stays open.
        If General.DemoMode = True Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Dim strAddErrors As String
        ' A property value of 0 posts the payment to every property through a separate call; any
        ' other value, such as 5, posts only to property 5.
        If intProperty = 0 Then
            strAddErrors = VS.EscrowAddPaymentToAllProperties(General.Username, General.Password, General.UserID, General.eUser.AccessControl.UserID, dtePaymentDate, intEscrowCategoryID, strDescription, decAmount, intContact, 0, intPaymentMethod)
        Else
            strAddErrors = VS.EscrowAddPayment(General.Username, General.Password, General.UserID, General.eUser.AccessControl.UserID, intProperty, dtePaymentDate, intEscrowCategoryID, strDescription, decAmount, intContact, 0, 0, 0, 0, 0, 0, intPaymentMethod)
        End If

        Me.Cursor = Cursors.Default
        ' Errors are shown, but the refresh and close below still happen.
        If strAddErrors <> "" Then MsgBoxDX("The following error occurred: " & strAddErrors, "Error making payment", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        If intProperty = General.PropertyID Or intProperty = 0 Then
            'Refresh the account summaries only if the current property was updated
            General.pnlMCEscrow.GetEscrowAccount(0)
        End If

        Me.Close()
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If eUser.AccountsModuleEnabled AndAlso radPaymentMethod.EditValue Is Nothing Then
            MsgBoxDX("You must specify a payment method", "Specify payment method", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            AddPayment()
        End If
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
