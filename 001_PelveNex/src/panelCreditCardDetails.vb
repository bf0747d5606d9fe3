' Shows the user's card on file and lets them add, replace or remove it through the
' General.Cylavio service, which is always called with General.Username, General.Password and
' General.UserID. GetCurrentCardSummary fills the summary label and the buttons, and is called
' again after each successful update and after each removal attempt. The submit handler checks the
' fields, calls UpdateCard, then clears the entry fields with ResetAddCardDetailsForm and closes
' the btnUpdateCard drop-down. In each path, an empty string returned by the service means
' success, and any other text is shown as the error.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraEditors.DXErrorProvider
Public Class panelCreditCardDetails

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If General.eUser.CardPaymentScreenOnly Then
            ' The label stays hidden unless the user's account is limited to the card payment
            ' screen.
            lblReenableAccount.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Asks the service for the card summary and sets the label and buttons to match. It also
    ''' rebuilds the expiry year list and sets the expiry pickers to the current month and year.
    ''' </summary>
    Public Sub GetCurrentCardSummary()
        ' update screen with current card summary
        Try
            Dim str As CylavioS.strucCreditCardSummary
            Me.Cursor = Cursors.WaitCursor
            str = General.Cylavio.GetCustomerCCSummary(General.Username, General.Password, General.UserID)
            Me.Cursor = Cursors.Default

            Dim result As String = ""

            ' An empty Last4Digits means there is no card on file, so the delete button is
            ' disabled and the update button offers to add a card.
            If str.Last4Digits = "" Then
                result = "No card currently on file"
                btnUpdateCard.Text = "Add New Card"
                btnDeleteCard.Enabled = False
            Else
                result = "Last 4 digits of card number: " & str.Last4Digits &
                        "<br>Expiry date: " & str.ExpiryMonth & " / " & str.ExpiryYear
                btnUpdateCard.Text = "Change Card"
                btnDeleteCard.Enabled = True
            End If

            lblCurrentCard.Text = result

            cmbExpiryYear.Properties.Items.Clear()
            Dim i As Integer
            ' Adds eleven years, from the current year through ten years ahead; in 2025 that is
            ' 2025 to 2035.
            For i = Now.Year To Now.Year + 10
                cmbExpiryYear.Properties.Items.Add(i)
            Next

            cmbExpiryMonth.Month = Now.Month
            cmbExpiryYear.Text = Now.Year
        Catch ex As Exception
            ' An exception skips the cursor reset above, so the cursor is restored here as well.
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading card summary: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnSubmitNewCardDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitNewCardDetails.Click
        Dim errors As Boolean = False
        ' Both fields are checked before exiting, so both error messages can show at once.
        If txtSecurityCode.Text.Trim = "" Then
            txtSecurityCode.ErrorText = "Please enter security code"
            errors = True
        End If
        If txtCardNumber.Text.Trim = "" Then
            txtCardNumber.ErrorText = "Please enter card number"
            errors = True
        End If

        If errors Then
            Exit Sub
        End If

        ' adds or updates card details for the current user
        ' at this stage all data has been validated

        If General.DemoMode And (Not General.AllowCardUpdate) Then
            Me.btnUpdateCard.HideDropDown()
            Exit Sub
        End If

        ' UpdateCard returns an empty string on success; only then is the summary reloaded.
        Dim rtn As String = UpdateCard()

        If rtn = "" Then
            General.Status("Card Details Updated")
            GetCurrentCardSummary()
        Else
            General.MsgBoxDX("Error adding / updating card detals: " & rtn, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' The entry fields are cleared whether the update worked or failed.
        ResetAddCardDetailsForm()

        btnUpdateCard.HideDropDown()

    End Sub

    Public Sub ResetAddCardDetailsForm()
        ' clear out data entered (except address data)
        txtCardNumber.Text = ""
        txtSecurityCode.Text = ""
        ' This resets the month to January, while GetCurrentCardSummary sets it to the current
        ' month.
        cmbExpiryMonth.Month = 1
        cmbExpiryYear.EditValue = Now.Year
    End Sub

    Public Function UpdateCard() As String
        ' This demo-mode check is repeated here because UpdateCard is public and can be called
        ' outside the submit handler.
        If General.DemoMode And (Not General.AllowCardUpdate) Then
            Return ""
        End If

        Dim cardNumber, cardType As String
        ' Spaces and hyphens are removed, so "4111 1111-1111" becomes "411111111111".
        cardNumber = txtCardNumber.Text.Trim.Replace(" ", "").Replace("-", "")

        Dim expiryMonth, expiryYear As Integer
        expiryMonth = cmbExpiryMonth.Month
        ' The service receives a two-digit year, so 2027 is sent as "27".
        expiryYear = cmbExpiryYear.EditValue - 2000

        Dim securityCode, address, nameOnCard, City, Zip As String
        securityCode = txtSecurityCode.Text.Trim
        address = txtStreetAddress.Text.Trim
        nameOnCard = txtNameOnCard.Text.Trim
        City = txtCity.Text.Trim
        Zip = txtZip.Text.Trim
        cardType = cmbCardType.EditValue

        ' call the server and use address data
        Dim rtn As String
        Me.Cursor = Cursors.WaitCursor
        rtn = General.Cylavio.UpdateCreditCard(General.Username, General.Password, General.UserID, cardNumber, CStr(expiryMonth), CStr(expiryYear), securityCode, address, nameOnCard, City, Zip, cardType)
        Me.Cursor = Cursors.Default
        Return rtn

    End Function

    Private Sub btnCancelUpdateCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelUpdateCard.Click
        ResetAddCardDetailsForm()
        btnUpdateCard.HideDropDown()
    End Sub

    Private Sub btnDeleteCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCard.Click
        If General.DemoMode And (Not General.AllowCardUpdate) Then
            Exit Sub
        End If

        ' Nothing is removed unless the user answers Yes.
        If General.MsgBoxDX("If you remove your card and wish to continue using Property Manager, you must add a new card before your next payment becomes due to avoid interruption to your service." & vbNewLine & vbNewLine & "Are you sure you would like to remove this card?", "Remove Card?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Try
                Dim rtn As String
                Me.Cursor = Cursors.WaitCursor
                rtn = General.Cylavio.DeleteCreditCard(General.Username, General.Password, General.UserID)
                Me.Cursor = Cursors.Default

                If rtn = "" Then
                    General.Status("Card Removed")
                Else
                    General.MsgBoxDX("There was an error removing the card on file: " & rtn, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                General.MsgBoxDX("There was an error removing the card on file: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            ' The summary is reloaded after success or failure, so the button text and delete
            ' state follow what the service now reports.
            GetCurrentCardSummary()
        End If

    End Sub

End Class
