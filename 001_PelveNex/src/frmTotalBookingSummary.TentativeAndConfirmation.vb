' Moves a booking between tentative and quote states through the web service in General.VS, and
' sends or previews guest confirmation emails. It also recalculates commission amounts when either
' commission field is validated. Both state changes update the shared BRD record and local flags
' only after the service returns an empty message, then refresh the title through SetFormTitle.
' Opening the confirmation popup fills the address and loads templates. The Send and Preview
' buttons both go through SendConfirmation, and confirming from the preview dialog sends for real.
Imports DevExpress.XtraExport
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.Spreadsheet
Imports PelveNex.CylavioWS
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors

Partial Public Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

    Public Enum eBookingType
        NativeBooking = 0
        AgentBooking = 1
        OutboundBooking = 2
    End Enum

    ''' <summary>
    ''' Signatures for the notifications this form can raise, each passing a single value such as
    ''' the grand total including tax or a booking ID.
    ''' </summary>
    Public Delegate Sub GrandTotalChangedEventHandler(ByVal GrandTotalIncludingTax As Decimal)
    Public Delegate Sub PoolHeatTickedChangedEventHandler(ByVal PoolHeat As Boolean)
    Public Delegate Sub QuoteConvertedToBookingEventHandler(ByVal BookingID As Integer)
    Public Delegate Sub QuoteDeletedEventHandler(ByVal BookingID As Integer)

#Region " Make Tentitive "


    Private Sub btnExpireNow_Click(sender As Object, e As EventArgs) Handles btnExpireNow.Click
        ' In demo mode the button does nothing, with no message.
        If General.DemoMode Then Exit Sub

        If General.MsgBoxDX("Are you sure you would like to expire this tentative booking now?" & vbCrLf & vbCrLf & "Doing so will convert the booking to a quote that can be viewed in Quotes Manager.", "Expire Booking", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Try
                Me.Cursor = Cursors.WaitCursor

                ' An empty reply means success, and only then is local state changed to match the
                ' expired quote.
                Dim ErrMsg As String = General.VS.ExpireTentativeBooking(General.Username, General.Password, General.UserID, BRD.PropertyID, BRD.BookingID)

                If ErrMsg = "" Then

                    BRD.AppointmentType = 6
                    IsQuote = True
                    BRD.Tentitive = False
                    grpTentitiveBooking.Visible = False
                    btnMakeTentitive.Visible = False
                    ' Set so the rest of the form knows the rate data has changed since load.
                    BaseRatesUpdated = True

                    SetFormTitle()

                End If

                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If

    End Sub

    Private Sub btnMakeTentitive_Click(sender As Object, e As EventArgs) Handles btnMakeTentitive.Click

        If General.DemoMode Then Exit Sub

        If General.MsgBoxDX("Are you sure you would like to convert this to a tentative booking? Any assigned cleans will be deleted.", "Confirm Booking", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Try
                Me.Cursor = Cursors.WaitCursor

                ' The server conversion runs first, so the local flags below are set only after it
                ' reports no error.
                Dim ErrMsg As String = General.VS.ConvertToTentativeBooking(General.Username, General.Password, General.UserID, BRD.PropertyID, BRD.BookingID)

                If ErrMsg = "" Then
                    BRD.Tentitive = True
                    ' The expiry is counted from today's date at midnight, not the current time,
                    ' so converting at any hour on day 10 gives day 13.
                    BRD.TentitiveExpireDate = DateAdd(DateInterval.Day, 3, Date.Now.Date)
                    dteTentitiveExpireDate.EditValue = BRD.TentitiveExpireDate
                    ' The control is set before SaveTentitiveDate so the saved expiry matches what
                    ' the user sees.
                    SaveTentitiveDate()
                    SetFormTitle()
                    grpTentitiveBooking.Visible = True
                    btnMakeTentitive.Visible = False
                    BaseRatesUpdated = True

                    ' A quote is also turned into a booking once it is marked tentative.
                    If BRD.AppointmentType = eNewBookingType.Quote Then
                        ConvertQuoteToBooking(False)
                    End If
                End If

                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If

    End Sub

    Private Sub txtMCCommissionPercent_Validated(sender As Object, e As EventArgs) Handles txtMCCommissionPercent.Validated
        ' Commission amounts depend on both the percent and the override field, so validating
        ' either one recomputes them.
        CalculateMCAndOwnerAmounts()
    End Sub

    Private Sub txtOverrideCommission_Validated(sender As Object, e As EventArgs) Handles txtOverrideCommission.Validated
        CalculateMCAndOwnerAmounts()
    End Sub

#End Region

    Private Sub popupGuestBookingConfirmation_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles popupGuestBookingConfirmation.Paint

    End Sub

    Private Sub popupGuestBookingConfirmation_Popup(sender As System.Object, e As System.EventArgs) Handles popupGuestBookingConfirmation.Popup


        If BRD.GuestEmail.Trim() <> "" Then
            txtGuestConfEmailAddress.Text = BRD.GuestEmail.Trim()
        Else
            txtGuestConfEmailAddress.Text = ""
        End If
        ' Templates are reloaded each time the popup opens, so the list reflects the server at
        ' that moment.
        GetBookingConfirmationTemplates()
    End Sub

    Sub GetBookingConfirmationTemplates()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The first template returned becomes the default selection.
            Dim ds As DataSet = General.VS.GetEmailTemplates(General.Username, General.Password, General.UserID, 0, True, 10)

            Dim bs As New BindingSource()
            bs.DataSource = ds.Tables(0)
            gleTemplate.Properties.DataSource = bs
            ' Send and Preview stay disabled when the server returns no templates, because both
            ' need a template ID.
            If ds.Tables(0).Rows.Count > 0 Then
                gleTemplate.EditValue = ds.Tables(0).Rows(0)("ID")
                btnSendGuestBookingConfirmation.Enabled = True
                btnPreview.Enabled = True
            Else
                btnSendGuestBookingConfirmation.Enabled = False
                btnPreview.Enabled = False
            End If

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnSendGuestBookingConfirmation_Click(sender As Object, e As EventArgs) Handles btnSendGuestBookingConfirmation.Click
        SendConfirmation(False)
    End Sub
    ''' <summary>
    ''' Declared WithEvents so the preview dialog's ConfirmSendEmail event can trigger a real send.
    ''' </summary>
    Private WithEvents PreviewForm As frmPreviewBookingConfirmation
    ''' <summary>
    ''' Sends with Preview False, which hides the dropdown and saves rates again, then closes the
    ''' preview dialog that is still open modally.
    ''' </summary>
    Sub ConfirmEmailConfirmation() Handles PreviewForm.ConfirmSendEmail
        SendConfirmation(False)
        PreviewForm.Close()
    End Sub


    Sub SendConfirmation(Preview As Boolean)

        btnGuestBookingConfirmation.HideDropDown()
        ' Rates are saved before the service call, so the email is built after the form's current
        ' rates are stored.
        SaveBaseRates(False)

        Dim EmailAddress As String = txtGuestConfEmailAddress.Text.Trim()

        Try

            Me.Cursor = Cursors.WaitCursor
            Status("Sending confirmation")
            ' The result is read two ways: in preview mode it is HTML for the dialog, and
            ' otherwise empty means sent while any text is shown to the user as an error.
            Dim Result As String = General.VS.SendGuestConfirmation(General.Username, General.Password, General.UserID, BRD.BookingID, enumEmailConfirmationType.GuestConfirmation, EmailAddress, ckCopyToSelf.Checked, Preview, gleTemplate.EditValue)
            Me.Cursor = Cursors.Default
            If Preview Then
                PreviewForm = New frmPreviewBookingConfirmation
                PreviewForm.HTML = Result
                ' Shown modally, so this call blocks until the preview closes, whether by
                ' confirming or cancelling.
                PreviewForm.ShowDialog()
            Else
                If Result = "" Then
                    Status("Confirmation email sent")
                Else
                    General.MsgBoxDX(Result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' The cursor is reset here as well, because the exception may come from the service
            ' call before the normal reset runs.
            Me.Cursor = Cursors.Default
            Status("Error sending email")
            General.MsgBoxDX(ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnCancelGuestBookingConfirmationPopup_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelGuestBookingConfirmationPopup.Click
        btnGuestBookingConfirmation.HideDropDown()
    End Sub

    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        ' Uses the same path as sending, but the service returns the rendered email instead of
        ' sending it.
        SendConfirmation(True)

    End Sub

    Private Sub gleAOACategory_EditValueChanged(sender As Object, e As EventArgs) Handles gleAOACategory.EditValueChanged

    End Sub

    Private Sub tabRates_Click(sender As Object, e As EventArgs) Handles tabRates.Click

    End Sub

End Class
