Imports DevExpress.XtraEditors
Public Class frmLiveCCPayment
    Public Property BookingID() As Integer
    ''' <summary>
    ''' Starts False and is set True only when a transaction comes back approved, so a decline or an
    ''' error never clears an earlier approval from this form.
    ''' </summary>
    Public Property PaymentApproved() As Boolean = False
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        'Set exp year defaults
        Dim sYear As Integer
        Dim oDS As DataSet
        Dim Value As Object

        ' Adds the current year and the next ten, so if the year is Y the list holds Y through
        ' Y+10, eleven items.
        For sYear = Now.Year To CInt(Now.Year + 10)
            cmbExpiryYear.Properties.Items.Add(CInt(sYear))
        Next

        ' Preselects the current year, which is also the first item in the list.
        cmbExpiryYear.EditValue = Now.Year

        'Set Credit Card List
        oDS = VS.GetMCCreditCardList(Username, Password, CStr(UserID))

        ' Each returned row contributes its CardType value, in row order.
        For Each Value In oDS.Tables(0).Rows
            cmbCardType.Properties.Items.Add(Value("CardType"))
        Next

        ' With no rows, no card type is preselected, and TakePayment then sends an empty CardType.
        If oDS.Tables(0).Rows.Count > 0 Then
            cmbCardType.EditValue = oDS.Tables(0).Rows(0).Item("CardType")
        End If

        'Setup Country dropdown
        oDS = VS.GetCountries(Username, Password)
        txtCountry.Properties.DataSource = oDS.Tables(0)
    End Sub

    Private Sub btnTakePayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTakePayment.Click
        TakePayment()
    End Sub

    ''' <summary>
    ''' Gathers the form's card fields, sends them with the radio type, comment and amount to
    ''' Cylavio.TakeLiveCCPayment, and reports approval or decline in a message box.
    ''' </summary>
    Sub TakePayment()
        Dim udtCardDetails As New CylavioS.strucCardDetails
        udtCardDetails.CardType = Convert.ToString(cmbCardType.EditValue)
        udtCardDetails.CardNumber = Convert.ToString(txtCardNumber.EditValue)
        ' These expiry conversions run before the Try block, so the month and year editors must
        ' hold numeric values here.
        udtCardDetails.ExpiryMonth = CInt(cmbExpiryMonth.EditValue.ToString())
        udtCardDetails.ExpiryYear = CInt(cmbExpiryYear.EditValue.ToString())
        udtCardDetails.SecurityCode = Convert.ToString(txtSecurityCode.EditValue)
        udtCardDetails.NameOnCard = Convert.ToString(txtNameOnCard.EditValue)
        udtCardDetails.StreetAddress = Convert.ToString(txtAddress1.EditValue)
        udtCardDetails.City = Convert.ToString(txtCity.EditValue)
        udtCardDetails.State = Convert.ToString(txtState.EditValue)
        udtCardDetails.ZipCode = Convert.ToString(txtZipCode.EditValue)
        udtCardDetails.Country = Convert.ToString(txtCountry.EditValue)

        Try


            ShowPleaseWait("Processing transaction ...")

            ' The radio values 0 and 1 are cast straight to enumTransactionType, so they must keep
            ' matching its members. Blank amount text gives 0.
            Dim udtResults As CylavioS.strucPaymentResults = _
            Cylavio.TakeLiveCCPayment(Username, Password, UserID, PropertyID, Me.BookingID, udtCardDetails, CType(CInt(radPaymentType.EditValue), CylavioS.enumTransactionType), txtComment.EditValue.ToString, If(txtAmount.Text.Trim() = "", 0D, CDec(txtAmount.Text)))

            ' Hidden on the success path here and again in the Catch, because an exception skips
            ' this line.
            HidePleaseWait()

            If udtResults.Approved = True Then
                PaymentApproved = True
                MsgBoxDX("Approved. Approval Code: " & udtResults.ApprovalCode, "Approved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' A decline shows ErrorMessage and then Message, separated by a blank line, and
                ' leaves PaymentApproved as it was.
                MsgBoxDX("Declined:" & udtResults.ErrorMessage & vbNewLine & vbNewLine & udtResults.Message, "Declined", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            HidePleaseWait()
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Empty, since the constructor does all of the form's setup.
    ''' </summary>
    Private Sub frmLiveCCPayment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
