Option Explicit On
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.UI

Public Class frmAddInvoice

    Public dsContactSummary As New DataSet        ' for the Contacts combobox
    Public dsCategories As New DataSet

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        dteInvoicePaid.DateTime = DateTime.Today
        dteInvoiceReceived.DateTime = DateTime.Today
        dtePaymentDueDate.DateTime = DateTime.Today

    End Sub

    ''' <summary>
    ''' The caller must fill both datasets before calling this, because each binding reads
    ''' Tables(0).
    ''' </summary>
    Public Sub GetAddNewInvoiceList()
        Cursor = Cursors.WaitCursor
        GridLookupContact.Properties.DataSource = dsContactSummary.Tables(0)
        GridLookUpCategory.Properties.DataSource = dsCategories.Tables(0)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Load runs after the constructor, so these values replace Today with the current date and
    ''' time. The payment due date keeps the constructor's Today.
    ''' </summary>
    Private Sub frmAddInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dteInvoicePaid.EditValue = DateTime.Now
        dteInvoiceReceived.EditValue = DateTime.Now
        dteWarrantyExpiryDate.EditValue = DateTime.Now
    End Sub

    Private Sub txtAmount_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmount.EditValueChanged
        ' Val reads only the leading number, and blank text gives 0. "Add" is enabled for any
        ' non-zero amount, negative ones included.
        Dim CkAmount As Decimal = CDec(Val(txtAmount.Text))
        If CkAmount <> 0 Then
            btnPay.Enabled = True
        Else
            btnPay.Enabled = False
        End If

    End Sub

    Private Sub ckWarranty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckWarranty.CheckedChanged
        pnlWarranty.Enabled = ckWarranty.Checked
    End Sub

    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        ' In demo mode the click does nothing: no check is printed and nothing is saved.
        If DemoMode Then Exit Sub
        Dim InvoiceReference As String = txtInvoiceReference.Text
        ' CInt of the category value. The designer starts the lookup at 1.
        Dim Category As Integer = CInt(GridLookUpCategory.EditValue)
        Dim Itemname As String = txtItem.Text
        Dim PayableTo As String = txtCheckPayableTo.Text
        Dim AccountReference As String = txtAccountReference.Text
        Dim Warranted As Integer = ckWarranty.EditValue
        Dim Warrantyexpirydate As Date = dteWarrantyExpiryDate.EditValue
        Dim Serialnumber As String = txtSerialNumber.Text
        Dim Comments As String = txtComments.Text
        Dim InvoiceReceivedDate As Date = dteInvoiceReceived.EditValue
        ' The paid date is always sent. Whether the invoice counts as paid is sent separately
        ' through InvoicePaid.
        Dim InvoicePaidDate As Date = dteInvoicePaid.EditValue
        Dim Amount As Decimal = CDec(Val(txtAmount.Text))
        Dim ContactID As Integer = GridLookupContact.EditValue
        Dim PaymentMethod As String = cmbPaymentMethod.EditValue
        Dim InvoicePaid As Boolean = ckInvoicePaid.Checked
        Dim PaymentDueDate As Date = dtePaymentDueDate.DateTime.Date

        Dim ReadyToSave As Boolean = True       ' check and see if any conditions are met and if this should be saved. Default is "true".

        ' If the check box is checked to Print a check...
        If ckPrintCheck.Checked Then
            ' If a check is requested, the save goes ahead only when PrintCheck returns True. A
            ' declined or abandoned print leaves the entry unsaved.
            ReadyToSave = PrintCheck()      ' if the check has been printed, then save to the database.
        End If

        ' The check number text is what gets saved as the memo field. The account reference is
        ' what appears on the printed check's memo line.
        Dim MemoField As String = Convert.ToString(txtCheckNumber.EditValue).Trim        ' this is now used for the memo field for reference numbers

        Dim Success As Integer

        If ReadyToSave Then
            ' Add a bill payment or Asset
            Try
                Cursor = Cursors.WaitCursor
                ' add the payment to the database
                Success = VS.AddBillPaymentOrAsset(Username, Password, UserID, eUser.AccessControl.UserID, PropertyID, InvoiceReference, Category, Itemname, AccountReference, Warranted, Warrantyexpirydate, Serialnumber, Comments, General.ConvertDateKindToUnspecified(InvoiceReceivedDate), General.ConvertDateKindToUnspecified(InvoicePaidDate), General.ConvertDateKindToUnspecified(PaymentDueDate), InvoicePaid, Amount, False, "1 January 2010", MemoField, ContactID, PayableTo, PaymentMethod, False)
                ' hard code the "False" field to indicate that it's a standard payment and not a refund.
                Cursor = Cursors.Default
                ' Only a positive return from the service counts as saved and closes the dialog
                ' with OK.
                If Success > 0 Then
                    DialogResult = Windows.Forms.DialogResult.OK
                Else    ' returned a null or zero value - something went wrong
                    MsgBoxDX("There was a problem submitting this payment. Check to see if this has been added to the invoices database.", "Error adding payment", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error saving item: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        Else
            MsgBoxDX("This item has not been saved or debited from Owner's Escrow.", "Item not saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Public Function PrintCheck() As Boolean
        ' Print a check using the new check form
        ' Values to pass to the check: date, Payable To, amount in numbers, amount in words, reference number, Check Number
        ' Values for the check stubs: Property, Item, amount, date paid, category, Invoice Reference, Comments

        Me.Cursor = Cursors.WaitCursor

        Dim chkdate As String = Format(dteInvoicePaid.EditValue, "MMM dd, yyyy")
        Dim PayableTo As String = txtCheckPayableTo.Text          ' *** use the "payable to" here instead of Invoice Number
        Dim AmountNumbers As String = txtAmount.Text
        ' The amount in words is built from the same Val reading, so it follows the same parsing
        ' as the saved amount.
        Dim AmountWords As String = DollarsToString(Val(txtAmount.Text), "", "", True)

        Dim MemoText As String = txtAccountReference.Text
        Dim CheckNumber As String = txtCheckNumber.Text
        Dim Category As String = GridLookUpCategory.Text
        Dim Itemname As String = txtItem.Text
        Dim InvoiceReference As String = txtInvoiceReference.Text
        Dim Comments As String = txtComments.Text

        ' new printing code below

        Dim RetrySave As Boolean = Nothing      ' general purpose flag

        Dim PropName As String = frmCylavio.PL.Text

        Dim prtCheck As New CheckPrinting

        ' check if it's a Quick Books Check or a normal check.
        Dim PrtChkType As String = cmbCheckType.Text
        ' "Alternate" moves the check labels to fixed positions. Any other check type keeps the
        ' positions laid out in CheckPrinting.
        If PrtChkType = "Alternate" Then
            prtCheck.lblCheckNumber.LeftF = 1762
            prtCheck.lblCheckNumber.TopF = 174
            prtCheck.lblPayableTo.LeftF = 250
            prtCheck.lblPayableTo.TopF = 331
            prtCheck.lblAmountWords.LeftF = 250
            prtCheck.lblAmountWords.TopF = 399
            prtCheck.lblDate.LeftF = 1471
            prtCheck.lblDate.TopF = 360
            prtCheck.lblAmountNumbers.LeftF = 1762
            prtCheck.lblAmountNumbers.TopF = 407
            prtCheck.lblMemo.LeftF = 205
            prtCheck.lblMemo.TopF = 705
        End If

        prtCheck.lblDate.Text = chkdate
        prtCheck.lblPayableTo.Text = PayableTo
        prtCheck.lblAmountNumbers.Text = AmountNumbers
        prtCheck.lblAmountWords.Text = AmountWords
        prtCheck.lblMemo.Text = MemoText
        prtCheck.lblCheckNumber.Text = CheckNumber
        ' print a second check as it seems that the text fields, once touched by VB.net, become fixed and inflexible on the report. More experimentation
        'is needed with this.
        prtCheck.CheckPayableTo_1.Text = PayableTo
        ' Both stubs, _1 and _2, get identical values, so any new stub field must be set in both
        ' blocks.
        prtCheck.lblPropertyN_1.Text = PropName
        prtCheck.lblCategory_1.Text = Category
        prtCheck.lblItem_1.Text = Itemname
        prtCheck.lblInvoiceReference_1.Text = InvoiceReference
        prtCheck.lblComments_1.Text = Comments
        prtCheck.lblAmount_1.Text = AmountNumbers
        prtCheck.lblDate_1.Text = chkdate

        prtCheck.CheckPayableTo_2.Text = PayableTo
        prtCheck.lblPropertyN_2.Text = PropName
        prtCheck.lblCategory_2.Text = Category
        prtCheck.lblItem_2.Text = Itemname
        prtCheck.lblInvoiceReference_2.Text = InvoiceReference
        prtCheck.lblComments_2.Text = Comments
        prtCheck.lblAmount_2.Text = AmountNumbers
        prtCheck.lblDate_2.Text = chkdate

        ' The check number is shown on the check only while "Print on check?" is ticked.
        If ckPrintCheckNumber.Checked = True Then prtCheck.lblCheckNumber.Visible = True Else prtCheck.lblCheckNumber.Visible = False

        prtCheck.DesignerOptions.ShowPrintingWarnings = False
        prtCheck.PrintingSystem.ShowMarginsWarning = False
        prtCheck.PaperKind = Drawing.Printing.PaperKind.Letter
        prtCheck.PrintDialog()

        Me.Cursor = Cursors.Default

        ' Success is taken from the user's answer, not from the printer. Cancelling the print
        ' dialog still reaches this question.
        If MsgBoxDX("Did the check print successfully?", "Print Check", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Return True
        Else
            ' A "No" here returns False and nothing is saved. A "Yes" prints again by calling this
            ' function recursively, and that call's answer becomes the result.
            If MsgBoxDX("To re-try the print, prepare the printer then click 'Yes'. To cancel, click 'No' (If you cancel, this item will not be added to the database or Escrow account)." & vbCrLf & vbCrLf & "Would you like to re-try?", "Try again?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Retry the print again
                RetrySave = PrintCheck()
            Else
                Return False
            End If
        End If

        Return RetrySave

    End Function

    ''' <summary>
    ''' Ticking or unticking always overwrites the payment method, discarding any earlier choice.
    ''' </summary>
    Private Sub ckPrintCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPrintCheck.CheckedChanged
        pnlCheckNumber.Enabled = ckPrintCheck.Checked
        ' so choose the payment method to be "check"
        If ckPrintCheck.Checked Then
            cmbPaymentMethod.EditValue = "Check"
        Else
            cmbPaymentMethod.EditValue = "Other"
        End If
    End Sub

    Private Sub txtAmount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.GotFocus
        txtAmount.SelectAll()
    End Sub

    ''' <summary>
    ''' Close is called first and DialogResult is set to Cancel afterwards.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' This only enables the date controls. The paid date is still read when saving either way.
    ''' </summary>
    Private Sub ckInvoicePaid_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckInvoicePaid.CheckedChanged
        dteInvoicePaid.Enabled = ckInvoicePaid.Checked
        lblInvoicePaidDate.Enabled = ckInvoicePaid.Checked
    End Sub
End Class
