Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports PelveNex.CylavioWS

Partial Public Class PanelCreditCardProcessing
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The transaction the "enter into account" popup was last filled for; -1 until it is first
    ''' filled.
    ''' </summary>
    Dim EnterIntoAccountCCID As Integer = -1

    ''' <summary>
    ''' Shows the card payments tab with the payment of this ID selected. Find returns -1 when no
    ''' row has that ID.
    ''' </summary>
    Public Sub GotoCCID(ByVal CCID As Integer)
        tabCCControls.SelectedTabPage = tabCardPayments
        BSCC.Position = BSCC.Find("ID", CCID)
    End Sub

#Region "Email templates and payment page options"

    Public Sub GetCCEmailTemplates()
        Cursor = Cursors.WaitCursor
        Try
            dsCC_EmailTemplates = VS.GetCCEmailTemplates(Username, Password, UserID)
            bsCC_EmailTemplates.DataSource = dsCC_EmailTemplates.Tables(0)
            BindEmailTemplates()
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error loading email templates: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Cursor = Cursors.Default
    End Sub

    Public Sub GetCCFormSettings()
        Cursor = Cursors.WaitCursor
        Try
            dsCCFormSettings = VS.GetCCFormSettings(Username, Password, UserID)
            BSCCFormSettings.DataSource = dsCCFormSettings.Tables(0)
            ' Existing bindings are cleared first because a second binding to the same property
            ' throws.
            txtTextAboveCCForm.DataBindings.Clear()
            txtTextAboveCCForm.DataBindings.Add("EditValue", BSCCFormSettings, "TextAboveCCForm")
            txtTextBelowCCForm.DataBindings.Clear()
            txtTextBelowCCForm.DataBindings.Add("EditValue", BSCCFormSettings, "TextBelowCCForm")
            ckCCScreenEnabled.DataBindings.Clear()
            ckCCScreenEnabled.DataBindings.Add("EditValue", BSCCFormSettings, "CCScreenEnabled")
            radCCFormBehaviour.DataBindings.Clear()
            radCCFormBehaviour.DataBindings.Add("EditValue", BSCCFormSettings, "CCFormBehaviour")
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error loading payment page options: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Cursor = Cursors.Default
    End Sub

    Public Sub SaveCCFormSettings()
        ' Commits the edit still open in the bound controls, so HasChanges sees it.
        BSCCFormSettings.EndEdit()
        If dsCCFormSettings.HasChanges Then
            Try
                Cursor = Cursors.WaitCursor
                Dim Result As String = VS.SaveCCFormSettings(Username, Password, UserID, dsCCFormSettings.GetChanges)
                Cursor = Cursors.Default
                If Result <> "" Then
                    MsgBoxDX("Error saving payment page options: " & Result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Else
                    dsCCFormSettings.AcceptChanges()
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error saving payment page options: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Try
        End If
    End Sub

    Private Sub tabCCControls_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabCCControls.SelectedPageChanged
        ' Payment page options are saved when the user leaves their tab, as the templates are.
        If e.PrevPage Is Me.tbPaymentPageOptions Then SaveCCFormSettings()
        If tabCCControls.SelectedTabPage Is Me.tbEmailTemplates Then
            GetCCEmailTemplates()
        ElseIf tabCCControls.SelectedTabPage Is Me.tbPaymentPageOptions Then
            GetCCFormSettings()
        End If
    End Sub

#End Region

#Region "Process payments"

    Private Sub btnDeclined_Click(sender As Object, e As EventArgs) Handles btnDeclined.Click
        ButtonPressed = enumButtonPressed.nonMerchantDeclined
    End Sub
    Private Sub btnAuthOnly_Click(sender As Object, e As EventArgs) Handles btnAuthOnly.Click
        ButtonPressed = enumButtonPressed.nonMerchantAuthorized
    End Sub
    Private Sub btnMerchantTakePayment_Click(sender As Object, e As EventArgs) Handles btnMerchantTakePayment.Click
        ButtonPressed = enumButtonPressed.MerchantTakePayment
    End Sub
    Private Sub btnMerchantAuthorizeOnly_Click(sender As Object, e As EventArgs) Handles btnMerchantAuthorizeOnly.Click
        ButtonPressed = enumButtonPressed.MerchantAuthOnly
    End Sub
    Private Sub btnDeclineLive_Click(sender As Object, e As EventArgs) Handles btnDeclineLive.Click
        ButtonPressed = enumButtonPressed.MerchantDeclined
    End Sub
    Private Sub btnMerchantRefund_Click(sender As Object, e As EventArgs) Handles btnMerchantRefund.Click
        ButtonPressed = enumButtonPressed.MerchantRefund
    End Sub

    ''' <summary>
    ''' Carries out what the pressed button chose for the selected payment. Without a merchant
    ''' account (or when processed manually) the status is only recorded; with one the card is
    ''' charged or authorised by the service. An empty string back means success.
    ''' </summary>
    Private Sub btnProcessPayment_Click(sender As Object, e As EventArgs) Handles btnProcessPayment.Click
        If DemoMode Then Exit Sub
        If BSCC.Position < 0 Then Exit Sub
        Dim CCID As Integer = TransactionID
        Dim NotifyOwner As Boolean = ckEmailOwnerNotification.Checked
        Dim NotifyGuest As Boolean = ckEmailGuestNotification.Checked
        Dim Result As String
        Cursor = Cursors.WaitCursor
        Try
            Select Case ButtonPressed
                Case enumButtonPressed.nonMerchantApproved
                    Result = VS.MCApprovePayment(PropertyTransactionID, Username, Password, UserID, CCID, BookingID, Amount, NotifyOwner, NotifyGuest)
                Case enumButtonPressed.nonMerchantAuthorized
                    Result = VS.MCAuthCCPayment(PropertyTransactionID, Username, Password, UserID, CCID, BookingID, Amount, NotifyOwner, NotifyGuest)
                Case enumButtonPressed.nonMerchantDeclined, enumButtonPressed.MerchantDeclined
                    Result = VS.MCDeclinePayment(PropertyTransactionID, Username, Password, UserID, CCID, BookingID, Amount, NotifyOwner, NotifyGuest)
                Case enumButtonPressed.MerchantTakePayment
                    If ckProcessManually.Checked Then
                        Result = VS.MCApprovePayment(PropertyTransactionID, Username, Password, UserID, CCID, BookingID, Amount, NotifyOwner, NotifyGuest)
                    Else
                        Result = Cylavio.LiveMCTakeCCPayment(PropertyTransactionID, Username, Password, UserID, PaymentType = ePaymentType.SecurityDeposit, CCID, BookingID, Amount, NotifyOwner, NotifyGuest, CStr(CCID))
                    End If
                Case enumButtonPressed.MerchantAuthOnly
                    If ckProcessManually.Checked Then
                        Result = VS.MCAuthCCPayment(PropertyTransactionID, Username, Password, UserID, CCID, BookingID, Amount, NotifyOwner, NotifyGuest)
                    Else
                        Result = Cylavio.LiveMCAuthCCPayment(PropertyTransactionID, Username, Password, UserID, CCID, BookingID, Amount, NotifyOwner, NotifyGuest)
                    End If
                Case Else
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error processing payment: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        Cursor = Cursors.Default
        popupEmailNotifyOwner.HidePopup()
        ButtonPressed = enumButtonPressed.None
        ' The list is read again so the grid shows the status the service recorded, declined ones
        ' too.
        GetRecentTransactions()
        GotoCCID(CCID)
        If Result <> "" Then
            MsgBoxDX("The payment was not processed: " & Result, "Payment", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Status("Payment " & CCID & " processed")
        End If
    End Sub

    ''' <summary>
    ''' Refunds the amount typed in the popup; a blank or zero amount refunds the whole payment.
    ''' </summary>
    Private Sub btnProcessRefund_Click(sender As Object, e As EventArgs) Handles btnProcessRefund.Click
        If DemoMode Then Exit Sub
        If BSCC.Position < 0 Then Exit Sub
        If ButtonPressed <> enumButtonPressed.nonMerchantRefunded And ButtonPressed <> enumButtonPressed.MerchantRefund Then Exit Sub
        Dim CCID As Integer = TransactionID
        Dim RefundAmount As Decimal = Val(txtRefundAmount.Text)
        If RefundAmount <= 0 Then RefundAmount = Amount
        Dim Result As String
        Cursor = Cursors.WaitCursor
        Try
            Result = VS.MCRefundPayment(PropertyTransactionID, Username, Password, UserID, CCID, BookingID, RefundAmount, ckEmailOwnerNotificationRefund.Checked, ckEmailGuestNotificationRefund.Checked)
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error refunding payment: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        Cursor = Cursors.Default
        PopupRefundPayment.HidePopup()
        ButtonPressed = enumButtonPressed.None
        txtRefundAmount.Text = ""
        GetRecentTransactions()
        GotoCCID(CCID)
        If Result <> "" Then
            MsgBoxDX("The payment was not refunded: " & Result, "Refund", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Status("Payment " & CCID & " refunded")
        End If
    End Sub

    Private Sub GridViewPayments_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridViewPayments.RowStyle
        ' The format conditions set the text colour; the background tells the outcome.
        If e.RowHandle < 0 Then Exit Sub
        Dim RowStatus As Object = GridViewPayments.GetRowCellValue(e.RowHandle, "Status")
        If RowStatus Is Nothing OrElse IsDBNull(RowStatus) Then Exit Sub
        Select Case CType(RowStatus, eCCStatus)
            Case eCCStatus.Declined
                e.Appearance.BackColor = Color.MistyRose
            Case eCCStatus.Authorized
                e.Appearance.BackColor = Color.LightYellow
            Case eCCStatus.Refunded
                e.Appearance.BackColor = Color.Gainsboro
        End Select
    End Sub

#End Region

#Region "Owner account / booking payment record"

    ''' <summary>
    ''' Fills the popup from the selected payment: its amount, a description from its type and
    ''' guest, and today's date.
    ''' </summary>
    Sub FillEnterIntoAccount()
        EnterIntoAccountCCID = TransactionID
        txtEscrowAmount.Text = Amount
        txtEscrowDescription.Text = grdType.Text & " - " & txtGuestName.Text
        cmbDatePick.EditValue = "Today"
        dteEscrowDate.EditValue = Date.Today
        dteEscrowDate.Enabled = False
    End Sub

    Private Sub btnEnterIntoAccount_Click(sender As Object, e As EventArgs) Handles btnEnterIntoAccount.Click
        If BSCC.Position < 0 Then Exit Sub
        FillEnterIntoAccount()
    End Sub

    Private Sub popupEnterIntoAccount_Paint(sender As Object, e As PaintEventArgs) Handles popupEnterIntoAccount.Paint
        ' Opened from the arrow the button raises no Click, so the popup fills itself the first
        ' time it shows for a payment; what the user types afterwards stays.
        If BSCC.Position < 0 Or EnterIntoAccountCCID = TransactionID Then Exit Sub
        FillEnterIntoAccount()
    End Sub

    Private Sub cmbDatePick_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDatePick.SelectedIndexChanged
        ' Only "Other (Select)" lets the user pick the date.
        dteEscrowDate.Enabled = False
        Select Case cmbDatePick.EditValue
            Case "Today"
                dteEscrowDate.EditValue = Date.Today
            Case "Guest Arrival Date"
                If BSCC.Position >= 0 AndAlso Not IsDBNull(BSCC.Current("ArrivalDate")) Then dteEscrowDate.EditValue = BSCC.Current("ArrivalDate")
            Case "Guest Departure Date"
                If BSCC.Position >= 0 AndAlso Not IsDBNull(BSCC.Current("DepartureDate")) Then dteEscrowDate.EditValue = BSCC.Current("DepartureDate")
            Case "Other (Select)"
                dteEscrowDate.Enabled = True
        End Select
    End Sub

    Private Sub ckApplyToOwnerAccount_CheckedChanged(sender As Object, e As EventArgs) Handles ckApplyToOwnerAccount.CheckedChanged
        ' Card fees are deducted only from an entry in the owner account.
        If ckApplyToOwnerAccount.Checked = False Then ckDeductCardFees.Checked = False
    End Sub

    ''' <summary>
    ''' Records the selected payment as a guest payment on its booking and, when ticked, in the
    ''' owner account (less the card fees when that is ticked too).
    ''' </summary>
    Private Sub btnProcessIntoEscrow_Click(sender As Object, e As EventArgs) Handles btnProcessIntoEscrow.Click
        If DemoMode Then Exit Sub
        If BSCC.Position < 0 Then Exit Sub
        If ckAddGuestPayment.Checked = False And ckApplyToOwnerAccount.Checked = False Then
            MsgBoxDX("Please tick where the payment is to be entered.", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim EscrowAmount As Decimal = Val(txtEscrowAmount.Text)
        If EscrowAmount <= 0 Then
            MsgBoxDX("Please enter the amount.", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim CCID As Integer = TransactionID
        Dim Result As String
        Cursor = Cursors.WaitCursor
        Try
            Result = VS.AssignCCPaymentToEscrow(Username, Password, UserID, eUser.AccessControl.UserID, PropertyTransactionID, CCID, txtEscrowDescription.Text, EscrowAmount, dteEscrowDate.EditValue, txtGuestName.Text, BookingID, ckApplyToOwnerAccount.Checked, ckDeductCardFees.Checked, ckAddGuestPayment.Checked)
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error entering payment: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        Cursor = Cursors.Default
        If Result <> "" Then
            MsgBoxDX("The payment was not entered: " & Result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        popupEnterIntoAccount.HidePopup()
        GetRecentTransactions()
        GotoCCID(CCID)
        Status("Payment " & CCID & " entered")
    End Sub

#End Region

End Class
