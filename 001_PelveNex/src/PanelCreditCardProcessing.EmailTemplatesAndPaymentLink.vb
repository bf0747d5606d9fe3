' Wires the credit-card panel's email-template editors to one binding source, saves their edits
' back through the VS service, and builds a payment-page link from the selected card record.
' Bindings are added once, then edited in place. Edits are saved when the user leaves the email
' templates tab, and only changed rows are sent. The link builder reads the current BSCC row and
' the amount and payment-type editors that btnCCLink_Click fills from that row, so the link is
' used by opening it in a browser or copying it to the clipboard.
Option Explicit On
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars


Partial Public Class PanelCreditCardProcessing
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' None is zero, so it is the value a field or variable of this enum holds before anything is
    ''' assigned.
    ''' </summary>
    Enum enumButtonPressed
        None = 0
        nonMerchantDeclined = 1
        nonMerchantApproved = 2
        nonMerchantAuthorized = 3
        nonMerchantRefunded = 4
        MerchantTakePayment = 5
        MerchantAuthOnly = 6
        MerchantRefund = 7
        MerchantDeclined = 8
    End Enum

    ''' <summary>
    ''' Binds each template editor's EditValue to its own column of bsCC_EmailTemplates: a subject,
    ''' a body, an owner copy flag or owner body, and an enabled flag.
    ''' </summary>
    Sub BindEmailTemplates()
        ' Do payment email templates
        Static bx As Boolean
        If bx = False Then
            RentalPaymentSubmitted.txtSubjectLine.DataBindings.Add("EditValue", bsCC_EmailTemplates, "RentalPaymentSubmittedSubject")

            RentalPaymentSubmitted.txtTemplate.DataBindings.Add("EditValue", bsCC_EmailTemplates, "RentalPaymentSubmitted")
            RentalPaymentSubmitted.ckCopyToOwner.DataBindings.Add("EditValue", bsCC_EmailTemplates, "RentalPaymentSubmittedNotifyOwner")
            RentalPaymentSubmitted.ckTemplateEnabled.DataBindings.Add("EditValue", bsCC_EmailTemplates, "RentalPaymentSubmittedTemplateEnabled")
            SecurityDepositSubmitted.txtSubjectLine.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositSubmittedSubject")
            SecurityDepositSubmitted.txtTemplate.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositSubmitted")
            SecurityDepositSubmitted.ckCopyToOwner.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositSubmittedNotifyOwner")
            SecurityDepositSubmitted.ckTemplateEnabled.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositSubmittedTemplateEnabled")

            PaymentApproved.txtSubjectLine.DataBindings.Add("EditValue", bsCC_EmailTemplates, "PaymentApprovedSubject")
            PaymentApproved.txtTemplate.DataBindings.Add("EditValue", bsCC_EmailTemplates, "PaymentApproved")
            PaymentApproved.txtTemplateOwner.DataBindings.Add("EditValue", bsCC_EmailTemplates, "PaymentApprovedOwner")
            PaymentApproved.ckTemplateEnabled.DataBindings.Add("EditValue", bsCC_EmailTemplates, "PaymentApprovedTemplateEnabled")
            'PaymentDeclined
            PaymentDeclined.txtSubjectLine.DataBindings.Add("EditValue", bsCC_EmailTemplates, "PaymentDeclinedSubject")
            PaymentDeclined.txtTemplate.DataBindings.Add("EditValue", bsCC_EmailTemplates, "PaymentDeclined")
            PaymentDeclined.txtTemplateOwner.DataBindings.Add("EditValue", bsCC_EmailTemplates, "PaymentDeclinedOwner")
            PaymentDeclined.ckTemplateEnabled.DataBindings.Add("EditValue", bsCC_EmailTemplates, "PaymentDeclinedTemplateEnabled")
            'RentalPaymentRefunded
            RentalPaymentRefunded.txtSubjectLine.DataBindings.Add("EditValue", bsCC_EmailTemplates, "RentalPaymentRefundedSubject")
            RentalPaymentRefunded.txtTemplate.DataBindings.Add("EditValue", bsCC_EmailTemplates, "RentalPaymentRefunded")
            RentalPaymentRefunded.txtTemplateOwner.DataBindings.Add("EditValue", bsCC_EmailTemplates, "RentalPaymentRefundedOwner")
            RentalPaymentRefunded.ckTemplateEnabled.DataBindings.Add("EditValue", bsCC_EmailTemplates, "RentalPaymentRefundedTemplateEnabled")
            'SecurityDepositAuthorized
            SecurityDepositAuthorized.txtSubjectLine.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositAuthorizedSubject")
            SecurityDepositAuthorized.txtTemplate.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositAuthorized")
            SecurityDepositAuthorized.txtTemplateOwner.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositAuthorizedOwner")
            SecurityDepositAuthorized.ckTemplateEnabled.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositAuthorizedTemplateEnabled")
            'SecurityDepositDeclined
            SecurityDepositDeclined.txtSubjectLine.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositDeclinedSubject")
            SecurityDepositDeclined.txtTemplate.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositDeclined")
            SecurityDepositDeclined.txtTemplateOwner.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositDeclinedOwner")
            SecurityDepositDeclined.ckTemplateEnabled.DataBindings.Add("EditValue", bsCC_EmailTemplates, "SecurityDepositDeclinedTemplateEnabled")

            bx = True
        End If
    End Sub

    ''' <summary>
    ''' Pushes template edits to the server and marks them saved only when the service reports
    ''' success.
    ''' </summary>
    Sub SaveEmailTemplates()

        ' Commits the pending edit in the bound controls to the dataset first, or HasChanges would
        ' miss the value still being typed.
        bsCC_EmailTemplates.EndEdit()
        If dsCC_EmailTemplates.HasChanges Then
            Try
                Cursor = Cursors.WaitCursor
                ' Only the changed rows are sent. An empty result string means success; any other
                ' text is the error shown to the user.
                Dim Result As String = VS.SaveCCEmailTemplates(Username, Password, UserID, dsCC_EmailTemplates.GetChanges)
                Cursor = Cursors.Default
                If Result <> "" Then
                    MsgBoxDX("Error saving templates: " & Result, "Oops!", Windows.Forms.MessageBoxButtons.OK,
                             Windows.Forms.MessageBoxIcon.Asterisk)
                    Exit Sub
                Else
                    ' Clears the change tracking so the same rows are not sent again. On failure
                    ' this is skipped, so the edits stay pending and the next save retries them.
                    dsCC_EmailTemplates.AcceptChanges()

                End If

            Catch ex As Exception
                ' The cursor is reset here too, because an exception thrown by the service call
                ' would skip the reset after it.
                Cursor = Cursors.Default
                MsgBoxDX("Error saving templates: " & ex.Message, "Oops!", Windows.Forms.MessageBoxButtons.OK,
                    Windows.Forms.MessageBoxIcon.Asterisk)
            End Try
        End If


    End Sub

    Private Sub tabCCControls_SelectedPageChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tabCCControls.SelectedPageChanging
        ' Saves when the user leaves the email templates tab, so edits are not left unsent while
        ' other pages are shown.
        If e.PrevPage Is Me.tbEmailTemplates Then SaveEmailTemplates()
    End Sub

    Private Sub ckAddGuestPayment_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckAddGuestPayment.CheckedChanged
        ' Toggling Enabled here fires ckApplyToOwnerAccount's EnabledChanged handler, which
        ' carries the same state on to ckDeductCardFees.
        If ckAddGuestPayment.Checked = True Then
            ckApplyToOwnerAccount.Enabled = True
        Else
            ckApplyToOwnerAccount.Enabled = False
        End If
    End Sub

    Private Sub ckApplyToOwnerAccount_EnabledChanged(sender As Object, e As System.EventArgs) Handles ckApplyToOwnerAccount.EnabledChanged
        ckDeductCardFees.Enabled = ckApplyToOwnerAccount.Enabled
    End Sub

    Private Sub ckCCScreenEnabled_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckCCScreenEnabled.CheckedChanged
        ' sender is late-bound here, so any sender that exposes Checked works. The whole card form
        ' follows the screen-enabled check box.
        pnlCCForm.Enabled = sender.Checked


    End Sub


    Private Sub tbPaymentPageOptions_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles tbPaymentPageOptions.Paint

    End Sub

    Private Sub btnCCLink_Click(sender As System.Object, e As System.EventArgs) Handles btnCCLink.Click
        ' Prefills the link options from the selected record. Val turns a non-numeric Amount into
        ' 0, which later leaves the amount out of the link.
        Me.txtCCAmount.Text = Val(BSCC.Current("Amount").ToString)
        Me.radCCPaymentType.EditValue = BSCC.Current("PaymentType")
    End Sub

    Private Sub lnkCCPaymentLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCCPaymentLink.LinkClicked
        Dim Link As String = BuildCCLink()
        Cursor = Windows.Forms.Cursors.WaitCursor
        System.Diagnostics.Process.Start(Link)
        Cursor = Windows.Forms.Cursors.Default
        btnCCLink.HideDropDown()
    End Sub

    ''' <summary>
    ''' Returns the payment-page URL, or an empty string when the user is neither managed nor MC.
    ''' Example: PropertyID 12, BookingID 34, amount 150.5 and payment type 0 give
    ''' "...?pid=12&amp;bid=34&amp;a=150.5&amp;PT=rp".
    ''' </summary>
    Function BuildCCLink() As String
        If General.eUser.IsUserManaged = True Or eUser.MC Then
            Dim PropertyID As Integer = BSCC.Current("PropertyID")
            Dim TransactionID As Integer = BSCC.Current("BookingID")
            ' Settings are saved before the link is built.
            frmCylavio.SaveAllSettings()
            Dim Link As String = "https://secure.payments.example/cc/cc-payment.aspx?pid=" & PropertyID
            ' The bid parameter is added only for a positive BookingID. Zero or a negative value
            ' leaves it out.
            If BookingID > 0 Then
                Link &= "&bid=" & BookingID
            End If
            Dim u As String = ""
            If Val(Me.txtCCAmount.Text) > 0 Then
                ' InvariantCulture forces a dot as the decimal separator, so 150.5 is never
                ' written as "150,5" under a comma-decimal culture.
                u = "&a=" & Val(Me.txtCCAmount.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            Dim t As String = "&PT="
            ' Type 0 adds rp and type 1 adds sd. Any other value leaves "&PT=" with nothing after
            ' it.
            Select Case Me.radCCPaymentType.EditValue
                Case 0
                    t &= "rp"
                Case 1
                    t &= "sd"
            End Select
            Link &= u & t
            Return Link
        End If
        Return ""
    End Function

    Private Sub btnCCCopyToClipboard_Click(sender As System.Object, e As System.EventArgs) Handles btnCCCopyToClipboard.Click
        Dim Link As String = BuildCCLink()
        ' Copies the same string that the link label opens, so both actions share one set of
        ' rules.
        System.Windows.Forms.Clipboard.SetText(Link)


    End Sub

    Private Sub btnAssignToBooking_Click(sender As System.Object, e As System.EventArgs) Handles btnAssignToBooking.Click
        ' Demo mode and an empty list (Position -1) both stop here before any service call.
        If DemoMode Then Exit Sub
        If BSCC.Position < 0 Then Exit Sub
        ' Only payment types 0 and 1 can be assigned; these are the two values BuildCCLink maps to
        ' rp and sd.
        If BSCC.Current("PaymentType") = 0 Or BSCC.Current("PaymentType") = 1 Then
            ' Formatting to "dd MMM yyyy" and converting back to Date drops the time of day, so
            ' the picker's arrive and depart filters both cover that single date.
            Dim aDate As Date = Format(BSCC.Current("ArrivalDate"), "dd MMM yyyy")
            Dim F As New frmBookingPicker
            F.MCUserID = UserID
            F.dteArrive.EditValue = aDate
            F.dteDepart.EditValue = aDate
            F.GetBookings()
            F.ShowDialog()
            ' SelectedBookingID is read before Dispose. A value of zero or less means no booking
            ' was chosen, and nothing is sent.
            Dim BookingID As Integer = F.SelectedBookingID
            F.Dispose()

            If BookingID > 0 Then
                Dim CCID As Integer = BSCC.Current("ID")
                Cursor = Windows.Forms.Cursors.WaitCursor
                Dim Result As String = VS.AssignCCPaymentToBooking(Username, Password, UserID, CCID, BookingID)
                Cursor = Windows.Forms.Cursors.Default
                ' As with template saving, an empty result string means success; only then is the
                ' booking ID shown on the panel.
                If Result <> "" Then
                    MsgBoxDX("Error assigning payment to booking: " & Result, "Oops!", Windows.Forms.MessageBoxButtons.OK,
                             Windows.Forms.MessageBoxIcon.Asterisk)
                Else
                    Me.txtBookingID.Text = BookingID
                End If

            End If


        End If

    End Sub

End Class
