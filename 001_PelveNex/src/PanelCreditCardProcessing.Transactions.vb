Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Data
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports PelveNex.CylavioWS

Partial Public Class PanelCreditCardProcessing
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim dsCCTransactions As New DataSet
    Dim CD As New DataSet

    Dim MerchantServices As Boolean = False
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.tabCCControls.Dock = DockStyle.Fill
        DteEscrowDate.EditValue = Date.Today
        'load the saved grid layout
        LoadLayout()

        RentalPaymentSubmitted.ShowBottomPanel = True
        SecurityDepositSubmitted.ShowBottomPanel = True

        PaymentApproved.ShowBottomPanel = False
        PaymentDeclined.ShowBottomPanel = False
        SecurityDepositAuthorized.ShowBottomPanel = False
        SecurityDepositDeclined.ShowBottomPanel = False
        RentalPaymentRefunded.ShowBottomPanel = False

        PaymentApproved.grpOwnerTemplate.Visible = False
        PaymentDeclined.grpOwnerTemplate.Visible = False

        PaymentApproved.grpOwnerTemplate.Visible = True
        PaymentDeclined.grpOwnerTemplate.Visible = True
        SecurityDepositAuthorized.grpOwnerTemplate.Visible = True
        SecurityDepositDeclined.grpOwnerTemplate.Visible = True
        RentalPaymentRefunded.grpOwnerTemplate.Visible = True

        RentalPaymentSubmitted.lblDescription.Text = "This is the email that will be sent to a guest when they submit a <b>Rental Payment</b> online."
        SecurityDepositSubmitted.lblDescription.Text = "This is the email that will be sent to a guest when they submit a <b>Security Deposit</b> online."
        PaymentApproved.lblDescription.Text = "This is the email that will be sent when a <b>Rental Payment</b> has been approved."
        PaymentDeclined.lblDescription.Text = "This is the email that will be sent when a <b>Rental Payment</b> has been declined."
        SecurityDepositAuthorized.lblDescription.Text = "This is the email that will be sent when a <b>Security Deposit</b> has been authorized."
        SecurityDepositDeclined.lblDescription.Text = "This is the email that will be sent when a <b>Security Deposit</b> has been declined."
        RentalPaymentRefunded.lblDescription.Text = "This is the email that will be sent when a <b>Rental Payment</b> has been refunded."

        If eUser.AccountsModuleEnabled Then
            Me.grpEscrow.Visible = False
        End If
    End Sub

    Public Sub LoadLayout()
        Try
            If System.IO.File.Exists(ApplicationDataFolder & "CCLayout.xml") Then
                Cursor = Cursors.WaitCursor
                GridViewPayments.RestoreLayoutFromXml(ApplicationDataFolder & "CCLayout.xml")
                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error loading Credit Card grid layout. Default layout used", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Public Sub SaveLayout()
        GridViewPayments.SaveLayoutToXml(ApplicationDataFolder & "CCLayout.xml")
    End Sub
    Public Sub GetRecentTransactions()
        Cursor = Cursors.WaitCursor

        dsCCTransactions = VS.GetCCPayments(Username, Password, UserID, OwnerUserID)

        BSCC.DataSource = dsCCTransactions
        BSCC.DataMember = "CreditCardPayments"

        grdPayments.DataSource = BSCC

        cmbStatus.DataSource = dsCCTransactions.Tables("CCStatus")
        cmbType.DataSource = dsCCTransactions.Tables("ccPaymentTypes")

        grdType.Properties.DataSource = dsCCTransactions.Tables("ccPaymentTypes")
        grdStatus.Properties.DataSource = dsCCTransactions.Tables("CCStatus")

        MerchantServices = Cylavio.HasPEMFile(Username, Password, UserID)
        If MerchantServices = True Then
            grpMerchantButtons.Visible = True
            grpNonMerchantButtons.Visible = False
            ckProcessManually.Visible = True
        Else
            grpMerchantButtons.Visible = False
            grpNonMerchantButtons.Visible = True
            ckProcessManually.Visible = False
        End If
        Cursor = Cursors.Default

    End Sub
    Public Sub BindCardGrid()
        gridCCList.DataSource = eUser.MCCreditCards
        gridCCList.DataMember = "CreditCardTypes"
        GetRecentTransactions()
    End Sub
    Public Sub SaveCCList()
        If DemoMode Then
            Exit Sub
        End If
        If Not LoggedOn Then Exit Sub
        Cursor = Cursors.WaitCursor
        If eUser.MCCreditCards.HasChanges Then

            Status("Saving Card MC details")
            Dim Changes As DataSet = eUser.MCCreditCards.GetChanges
            Dim Success As Boolean = VS.SaveMCCreditCardList(UserID, Username, Password, Changes)
            Status("")
            If Success Then eUser.MCCreditCards.AcceptChanges()
        End If
        If dsCCTransactions.HasChanges Then
            Cursor = Cursors.WaitCursor
            Try
                Status("Saving payment types")
                Dim Message As String = VS.SaveCCPayments(Username, Password, UserID, dsCCTransactions.GetChanges)
                If Message = "" Then
                    Status("CC Payment Types saved")
                    dsCCTransactions.AcceptChanges()
                Else
                    Cursor = Cursors.Default
                    MsgBoxDX("Error saving card payment types:" & Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MsgBoxDX("Error saving card payment types:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
            Cursor = Cursors.Default
        End If

        SaveEmailTemplates()
        SaveCCFormSettings()
        Cursor = Cursors.Default
    End Sub
    Public Sub GetTransactionDetails(ByVal TransactionID As Integer, ByVal PropertyTransactionID As Integer)
        Cursor = Cursors.WaitCursor
        Try
            CD = Cylavio.GetCD(Username, Password, UserID, PropertyTransactionID, TransactionID)
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
            Exit Sub
        End Try
        Cursor = Cursors.Default
        Try
            With CD.Tables("CreditCardPayments").Rows(0)
                If CD.Tables("CreditCardPayments").Rows.Count = 1 Then
                    txtGuestName.Text = .Item("GuestName")
                    txtGuestName2.Text = .Item("GuestName")
                    txtCardType.Text = .Item("CardType")
                    txtExpiry.Text = .Item("ExpiryDate")
                    txtCardNumber.Text = .Item("CardNumber")
                    txtSecurityCode.Text = .Item("SecurityCode")
                    txtNameOnCard.Text = .Item("NameonCard")
                    txtCardAddress.Text = .Item("BAddress")
                    txtComments.Text = .Item("comments")
                    BookingID = .Item("bookingID")
                    If BookingID <> 0 Then
                        txtBookingID.Text = BookingID
                    Else
                        If .Item("PaymentType") = ePaymentType.SecurityDeposit Then
                            txtBookingID.Text = "N/A"
                        Else
                            txtBookingID.Text = "Unknown"
                        End If

                    End If
                    txtAmount.Text = .Item("amount")
                    Amount = .Item("amount")

                    txtEmail.Text = .Item("Email")
                    txtArrivalDate.Text = If(.IsNull("ArrivalDate"), "", Format(.Item("ArrivalDate"), "dd MMM yyyy"))

                    DteStatusDate.EditValue = .Item("StatusDate")
                    grdType.EditValue = .Item("PaymentType")
                    grdStatus.EditValue = .Item("Status")
                    CCStatus = .Item("status")
                    PaymentType = .Item("paymenttype")
                    tabPaymentDetails.TabPages(0).Text = "Card Details (" & TransactionID & ")"
                End If
            End With
        Catch ex As Exception
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Public Sub DeleteTransaction()
        If XtraMessageBox.Show("Are you sure you would like to delete this transaction (ID: " & TransactionID & ") ?", "Delete Transaction", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            If DemoMode = True Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            Dim strReturn As String = VS.MCDeleteCCPayment(PropertyTransactionID, Username, Password, UserID, TransactionID)

            If strReturn = "" Then
                GetRecentTransactions()
            Else
                Cursor = Cursors.Default
                XtraMessageBox.Show("Error deleting tranaction: " & strReturn, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            Cursor = Cursors.Default
        End If
    End Sub
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        DeleteTransaction()
    End Sub
    Public Sub AddCCComment()

        If DemoMode Then
            Exit Sub
        End If
        Dim NewComment As String = InputBox("Enter Comment to Add", "Comment", "")
        If NewComment <> "" Then
            Cursor = Cursors.WaitCursor
            Dim strReturn As String = VS.MCAddCCComment(PropertyTransactionID, Username, Password, UserID, TransactionID, NewComment)
            Cursor = Cursors.Default
            If strReturn = "" Then
                txtComments.Text = txtComments.Text & Format(Date.Now, "dd MMM yy") & " - " & NewComment & vbNewLine
            Else
                MsgBox("There was an error adding the comment to this transaction: " & strReturn)
            End If
        End If
    End Sub
    Private Sub btnAddComment_Click(sender As Object, e As EventArgs) Handles btnAddComment.Click
        AddCCComment()
    End Sub
    Private Sub btnApprove_Click(sender As Object, e As EventArgs) Handles btnApprove.Click
        ButtonPressed = enumButtonPressed.nonMerchantApproved
    End Sub
    Private Sub btnRefund_Click(sender As Object, e As EventArgs) Handles btnRefund.Click
        SaveCCList()
        ButtonPressed = enumButtonPressed.nonMerchantRefunded
    End Sub

    Private Sub BSCC_CurrentChanged(sender As Object, e As EventArgs) Handles BSCC.CurrentChanged
        Try
            If BSCC.Position >= 0 Then
                Dim PaymentType As ePaymentType = BSCC.Current("PaymentType")
                Dim CCStatus As eCCStatus = BSCC.Current("Status")
                Dim BookingID As Integer = BSCC.Current("BookingID")
                TransactionID = BSCC.Current("ID")
                PropertyTransactionID = BSCC.Current("PropertyID")
                grpNonMerchantButtons.Enabled = True
                grpMerchantButtons.Enabled = True
                If eUser.AccountsModuleEnabled And (CCStatus = eCCStatus.Approved Or CCStatus = eCCStatus.Authorized Or CCStatus = eCCStatus.Refunded) Then
                    pnlDeleteAndComment.Enabled = False
                Else
                    pnlDeleteAndComment.Enabled = True
                End If
                If eUser.AccountsModuleEnabled And (PaymentType = ePaymentType.Payment Or PaymentType = ePaymentType.SecurityDeposit) Then
                    btnAssignToBooking.Enabled = True
                Else
                    btnAssignToBooking.Enabled = False
                End If
                grpPrint.Enabled = True
                Dim PropertyID As Integer = BSCC.Current("PropertyID")
                GetTransactionDetails(TransactionID, PropertyID)
                strMCPropertyName = BSCC.Current("mcpropertyname")
                strOwnerName = BSCC.Current("OwnerName")
                'enabled means that card can be refunded.. or paid for
                If PaymentType = ePaymentType.Payment Or PaymentType = ePaymentType.OwnerPayment Then
                    grpEscrow.Enabled = True
                    If CCStatus = eCCStatus.Declined Or CCStatus = eCCStatus.Pending Then
                        btnApprove.Enabled = True
                        btnMerchantTakePayment.Enabled = True
                    Else
                        btnApprove.Enabled = False
                        btnMerchantTakePayment.Enabled = False
                    End If
                    btnAuthOnly.Enabled = False
                    btnMerchantAuthorizeOnly.Enabled = False
                    If CCStatus = eCCStatus.Pending Then
                        btnDeclined.Enabled = True
                        btnDeclineLive.Enabled = True
                    Else
                        btnDeclined.Enabled = False
                        btnDeclineLive.Enabled = False
                    End If

                    If CCStatus = eCCStatus.Approved Then
                        btnRefund.Enabled = True
                        btnMerchantRefund.Enabled = True
                    Else
                        btnRefund.Enabled = False
                        btnMerchantRefund.Enabled = False
                    End If
                End If

                If PaymentType = ePaymentType.SecurityDeposit Then
                    grpEscrow.Enabled = False
                    If CCStatus = eCCStatus.Declined Or CCStatus = eCCStatus.Pending Then
                        btnApprove.Enabled = True
                        btnMerchantTakePayment.Enabled = True
                        btnAuthOnly.Enabled = True
                        btnMerchantAuthorizeOnly.Enabled = True
                    Else
                        btnApprove.Enabled = False
                        btnMerchantTakePayment.Enabled = False
                        btnAuthOnly.Enabled = False
                        btnMerchantAuthorizeOnly.Enabled = False
                    End If
                    If CCStatus = eCCStatus.Pending Then
                        btnDeclined.Enabled = True
                    Else
                        btnDeclined.Enabled = False
                    End If

                    If CCStatus = eCCStatus.Approved Then
                        btnRefund.Enabled = True
                        btnMerchantRefund.Enabled = True
                    Else
                        btnRefund.Enabled = False
                        btnMerchantRefund.Enabled = False
                    End If
                End If

                btnCCLink.Enabled = True

            Else
                grpNonMerchantButtons.Enabled = False
                grpMerchantButtons.Enabled = False
                pnlDeleteAndComment.Enabled = False
                grpPrint.Enabled = False
                grpEscrow.Enabled = False
                btnCCLink.Enabled = False
            End If
        Catch ex As Exception
            grpNonMerchantButtons.Enabled = False
            grpMerchantButtons.Enabled = False
            pnlDeleteAndComment.Enabled = False
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Public Sub PrintCardDetails()
        Dim r As New CreditCardReport
        r.txtOwner.Text = strOwnerName
        r.txtProperty.Text = strMCPropertyName
        r.txtGuestName.Text = txtGuestName.Text
        r.txtArrivalDate.Text = txtArrivalDate.Text
        r.txtPaymentType.Text = grdType.Text
        r.txtCardType.Text = txtCardType.Text
        r.txtCardNumber.Text = txtCardNumber.Text
        r.txtExpiryDate.Text = txtExpiry.Text
        r.txtSecurityCode.Text = txtSecurityCode.Text
        r.txtNameOnCard.Text = txtNameOnCard.Text
        r.txtAmount.Text = txtAmount.Text
        r.txtBillingAddress.Text = txtCardAddress.Text
        r.txtCardNumber.Text = txtCardNumber.Text
        r.PrintDialog()

    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Select Case radPrint.EditValue
            Case "Details"
                PrintCardDetails()
            Case "List"
                grdPayments.ShowPrintPreview()
        End Select
    End Sub
End Class
