' Prints, previews and emails owner account statements for the selected property, and enforces
' editing rules in the monthly transaction grid. PrintReport is the hub: it fetches header text
' and account data, fills either a monthly or an annual report, then prints it, previews it or
' returns it as HTML. EmailOwner sends that HTML through the web service, and the print-all button
' runs PrintReport once per property. The view radio and the month and year combos decide which
' buttons are enabled, through EnableDisableEmailOwner. Grid edits build up in dsEscrowAccount
' until SaveTransactionChanges posts only the changed rows.
Imports DevExpress.XtraReports.UI
Imports PelveNex.CylavioWS
Imports DevExpress.XtraEditors.Controls

Partial Public Class PanelOwnerAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Posts pending grid edits to the server. In demo mode nothing is sent, and when nothing has
    ''' changed nothing happens.
    ''' </summary>
    Public Sub SaveTransactionChanges()

        If DemoMode = True Then Exit Sub

        If dsEscrowAccount.HasChanges Then
            Status("Saving Account Transactions")
            Me.Cursor = Cursors.WaitCursor
            ' GetChanges sends only the added, modified and deleted rows, not the whole dataset.
            ' The service returns an empty string on success and an error message otherwise.
            Dim Result As String = VS.EscrowUpdateTransactions(Username, Password, UserID, eUser.AccessControl.UserID, PropertyID, dsEscrowAccount.GetChanges)
            If Result = "" Then
                ' AcceptChanges clears the pending flags so the same rows are not sent again on
                ' the next save. On failure the flags are kept, so a later save retries them.
                dsEscrowAccount.AcceptChanges()
            Else
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving changes to account transactions: " & Result, "Error saving", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            Status("")
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Checks a cell value before the monthly grid commits it. The check depends on which column
    ''' has focus.
    ''' </summary>
    Private Sub View1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles ViewMonthly.ValidatingEditor
        Dim ColName As String = ViewMonthly.FocusedColumn.Name
        Select Case ColName
            Case "colStatementDate"
                Dim SD As Date = BSEscrow.Current("StatementDate")
                ' A statement date on or before PropertyMonthEndDate falls in a month that is
                ' already closed, so the edit is rejected and the user is told why.
                If e.Value <= PropertyMonthEndDate Then
                    MsgBoxDX("You can not set the date to " & Format(e.Value, "dd MMMM yyyy") & " because " & Format(e.Value, "MMMM") & " has already been finalized.", "Error setting date", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.ErrorText = "You can not set the date to " & Format(e.Value, "dd MMMM yyyy") & " because " & Format(e.Value, "MMMM") & " has already been finalized."
                    e.Valid = False
                    Exit Sub
                End If
            Case "colCredit"
                If IsNumeric(e.Value) = True Then
                    ' A negative credit is treated as a debit. For example, entering -25 in Credit
                    ' sets Credit to 0 and sets Debit on the current row to 25.
                    If e.Value < 0 Then
                        Dim Credit As Decimal = Math.Abs(Val(e.Value))
                        Dim Depit As Decimal = 0
                        e.Value = 0
                        BSEscrow.Current("Debit") = Credit
                        e.Valid = True
                    End If
                End If
            Case "colDebit"
                If IsNumeric(e.Value) = True Then
                    ' A negative debit is simply made positive, so -25 becomes 25. Debit always
                    ' holds the magnitude.
                    If e.Value < 0 Then
                        e.Value = Math.Abs(Val(e.Value))
                        e.Valid = True
                    End If
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Builds the report chosen by radView. With ReturnHTML it returns the report's HTML; otherwise
    ''' it previews or prints the report and returns an empty string. If the account data cannot be
    ''' loaded it exits early, so the result is Nothing, which EmailOwner treats as a signal to
    ''' stop.
    ''' </summary>
    Public Function PrintReport(ByVal PrintPreview As Boolean, ByVal ReturnHTML As Boolean) As String
        Dim Header As CylavioWS.strucEscrowReportHeaders

        Me.Cursor = Cursors.WaitCursor
        ' Logo, header, footer and owner name and address are fetched once and applied to
        ' whichever report is built below.
        Header = VS.GetEscrowReportHeaders(Username, Password, UserID, PropertyID)
        Me.Cursor = Cursors.Default

        If GetEscrowAccount(0) = False Then
            'Couldn't get escrow account data. Stop here
            Me.Cursor = Cursors.Default
            Exit Function
        End If

        If radView.EditValue = "Monthly" Then
            Me.Cursor = Cursors.WaitCursor

            Dim RepEscrow As New EscrowMonthly
            RepEscrow.picLogo.ImageUrl = Header.LogoURL
            RepEscrow.txtHeaderText.Text = Header.HeaderText
            RepEscrow.txtFooter.Text = Header.FooterText
            RepEscrow.txtOwnerDetails.Text = Header.OwnerNameAddress

            ' The card-payment panel appears only when rental exchange is enabled and the account
            ' has a VRP account. The link carries the owner and property IDs as query values.
            RepEscrow.pnlCardPayment.Visible = eUser.RentalExchangeEnabled And eUser.MCHasVRPAccount
            RepEscrow.lblPaymentURL.Text = "https://payments.example/cc/OwnerPayment.aspx?UID=" & OwnerUserID & "&PID=" & PropertyID
            RepEscrow.lblPaymentURL.NavigateUrl = "https://payments.example/cc/OwnerPayment.aspx?UID=" & OwnerUserID & "&PID=" & PropertyID

            ' Collects an "Invoices" table of image URLs for the invoice subreport.
            Dim NewTable As New DataTable
            NewTable.TableName = "Invoices"
            NewTable.Columns.Add(New DataColumn("URL", GetType(System.String)))

            For Each dRow As DataRow In Escrow.EscrowAccount.Tables("Escrow").Rows
                ' A row qualifies only if the owner may view its invoice and its image name is
                ' non-empty and contains ".jpg", in any case.
                If (Val(dRow("AllowOwnerToViewInvoice").ToString) = True) And (dRow("ImageURL").ToString <> "") And (dRow("ImageURL").ToString.ToLower.Contains(".jpg")) Then
                    Dim newRow As DataRow = NewTable.NewRow()
                    newRow("URL") = General.ImageRootURL & eUser.MCUserID & "/images/invoices/" & dRow("ImageURL")
                    NewTable.Rows.Add(newRow)
                End If
            Next
            dsEscrowAccount.Tables.Add(NewTable)

            ' With no invoice images, the report footer holding the subreport is hidden.
            If dsEscrowAccount.Tables("Invoices").Rows.Count = 0 Then RepEscrow.ReportFooter.Visible = False

            Dim Invoices As New InvoiceScanReport
            Invoices.DataSource = dsEscrowAccount
            RepEscrow.SRInvoices.ReportSource = Invoices

            ' The report binds to the same source as the grid, so it shows the rows currently
            ' loaded on screen.
            RepEscrow.DataSource = BSEscrow.DataSource

            RepEscrow.txtBalanceBroughtForward.Text = "Balance brought forward   " & Escrow.OpeningBalance
            RepEscrow.txtProperty.Text = "Property: " & frmCylavio.PL.Text


            RepEscrow.txtReportTitle.Text = "Owner Account: " & cmbMonth.EditValue & " " & cmbYear.EditValue
            RepEscrow.txtEndingBalance.Text = Escrow.EndingBalance
            RepEscrow.txtMinimumAccountBalance.Text = Format(MinimumEscrowBalance, "0.00")

            ' The ending balance is compared with the minimum the account must keep. For example,
            ' with a minimum of 100, an ending balance of 150 gives 50 due to the owner. An ending
            ' balance of 80 gives 20 due by the owner, and exactly 100 means nothing is due either
            ' way.
            Select Case Escrow.EndingBalance
                Case MinimumEscrowBalance
                    RepEscrow.txtDueToFromOwnerText.Text = "No payment due to or from Owner"
                    RepEscrow.txtPaymentDue.Text = ""
                Case Is > MinimumEscrowBalance
                    RepEscrow.txtDueToFromOwnerText.Text = "Payment due to owner"
                    RepEscrow.txtPaymentDue.Text = Escrow.EndingBalance - MinimumEscrowBalance

                    ' The amount owed to the owner is printed only when
                    ' ShowAmountToOwnerOnStatement is set; the amount owed by the owner is always
                    ' shown.
                    If ShowAmountToOwnerOnStatement = True Then
                        RepEscrow.txtDueToFromOwnerText.Visible = True
                        RepEscrow.txtPaymentDue.Visible = True
                    Else
                        RepEscrow.txtDueToFromOwnerText.Visible = False
                        RepEscrow.txtPaymentDue.Visible = False
                    End If


                Case Is < MinimumEscrowBalance
                    RepEscrow.txtDueToFromOwnerText.Text = "Payment due by owner"
                    RepEscrow.txtPaymentDue.Text = MinimumEscrowBalance - Escrow.EndingBalance
            End Select

            Me.Cursor = Cursors.Default
            If ReturnHTML Then
                'Code to email
                Dim FileName As String = My.Computer.FileSystem.GetTempFileName
                RepEscrow.ExportToHtml(FileName)

                Dim HTMLText As String = My.Computer.FileSystem.ReadAllText(FileName)
                My.Computer.FileSystem.DeleteFile(FileName)
                Return HTMLText

            Else
                If PrintPreview Then
                    RepEscrow.ShowRibbonPreviewDialog()
                    RepEscrow.Dispose()
                Else
                    RepEscrow.Print()
                End If
                Return ""


            End If

        ElseIf radView.EditValue = "Annual" Then
            Dim EscrowRep As New EscrowAnnual
            ' Detail choice 0 hides the detail band and its group footer, so only group totals
            ' remain and the report becomes a summary.
            If radAnnualReportDetail.EditValue = 0 Then
                'Hide detail lines
                EscrowRep.Detail.Visible = False
                EscrowRep.GroupFooter1.Visible = False
                EscrowRep.txtReportTitle.Text = "Owner Account Annual Summary for " & cmbYear.EditValue
            Else
                EscrowRep.txtReportTitle.Text = "Owner Account Annual Detail for " & cmbYear.EditValue
            End If
            EscrowRep.picLogo.ImageUrl = Header.LogoURL
            EscrowRep.txtHeaderText.Text = Header.HeaderText
            EscrowRep.txtFooter.Text = Header.FooterText
            EscrowRep.txtOwnerDetails.Text = Header.OwnerNameAddress

            ' Binds to BSEscrowAnnual's source, the annual grid data, rather than the monthly one.
            EscrowRep.DataSource = BSEscrowAnnual.DataSource
            EscrowRep.txtProperty.Text = "Property: " & frmCylavio.PL.Text
            If ReturnHTML Then
                Dim FileName As String = My.Computer.FileSystem.GetTempFileName
                EscrowRep.ExportToHtml(FileName)

                Dim HTMLText As String = My.Computer.FileSystem.ReadAllText(FileName)
                Return HTMLText
            Else
                If PrintPreview Then
                    EscrowRep.ShowRibbonPreviewDialog()
                    EscrowRep.Dispose()
                Else
                    EscrowRep.Print()
                End If
                Return ""
            End If
        End If
        Return ""
    End Function


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call PrintReport(True, False)
    End Sub

    Private Sub cmbMonth_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMonth.Validating
        ' In owner mode the "-" month entry cannot be committed. Cancelling the validation keeps
        ' focus in the combo.
        If OwnerMode = True And cmbMonth.EditValue = "-" Then
            e.Cancel = True
        End If
    End Sub

    Private Sub ViewAnnual_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles ViewAnnual.CustomColumnDisplayText

        If e.Column.FieldName = "Credit" Or e.Column.FieldName = "Debit" Then
            ' In the annual view, zero credits and debits are shown as blank cells, so only real
            ' movements stand out.
            If e.Value = 0 Then
                e.DisplayText = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Annual view disables month selection and transaction editing and enables the detail option;
    ''' monthly view does the reverse. Delete is allowed only when the accounts module is off. Both
    ''' paths then recheck the email button and reload the account data.
    ''' </summary>
    Private Sub radView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radView.SelectedIndexChanged
        Select Case radView.EditValue
            Case "Annual"
                cmbMonth.Enabled = False
                btnDeleteTransaction.Enabled = False
                btnAddPayment.Enabled = False
                lblEndingBalance.Visible = False
                radAnnualReportDetail.Enabled = True
            Case "Monthly"
                cmbMonth.Enabled = True
                btnDeleteTransaction.Enabled = Not eUser.AccountsModuleEnabled
                btnAddPayment.Enabled = True
                lblEndingBalance.Visible = True
                radAnnualReportDetail.Enabled = False
        End Select
        EnableDisableEmailOwner()
        Call GetEscrowAccount(0)
    End Sub


    Private Sub BSEscrow_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSEscrow.CurrentChanged
        ' Position is negative when the binding source has no current row, so there is no row to
        ' read.
        If BSEscrow.Position < 0 Then Exit Sub
        ' The invoice button is enabled only when the row has an image and the owner is allowed to
        ' view it.
        If ((BSEscrow.Current("ImageURL").ToString <> "") And (Val(BSEscrow.Current("AllowOwnerToViewInvoice").ToString) = True)) Then
            btnViewInvoice.Enabled = True
        Else
            btnViewInvoice.Enabled = False
        End If

    End Sub

    Private Sub btnViewInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewInvoice.Click
        Dim InvoiceURL As String = ImageRootURL & eUser.MCUserID & "/images/invoices/" & BSEscrow.Current("ImageURL").ToString
        ' Starting a URL opens it in the system's default browser.
        System.Diagnostics.Process.Start(InvoiceURL)
    End Sub


    Private Sub gleNewsLetter_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gleNewsLetter.EditValueChanged
        If gleNewsLetter.EditValue IsNot Nothing Then
            ' A template must be chosen, with a positive ID, before the email can be sent.
            If gleNewsLetter.EditValue > 0 Then
                btnEmailOwner.Enabled = True
            Else
                btnEmailOwner.Enabled = False
            End If
        Else
            btnEmailOwner.Enabled = False
        End If
    End Sub

    Private Sub btnEmailOwner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmailOwner.Click
        EmailOwner(ckSendTestEmail.Checked, gleNewsLetter.EditValue, False, False, False)
    End Sub

    ''' <summary>
    ''' Renders the monthly or annual report as HTML and asks the server to send it with the chosen
    ''' template. A test goes to the current user's own email address, passed along with the test
    ''' flag; otherwise an empty address is passed. Any non-empty result from the server is thrown,
    ''' so every failure ends in the catch, which closes the popup and shows the message.
    ''' </summary>
    Sub EmailOwner(ByVal Sendtest As Boolean, ByVal TemplateID As Integer, ByVal CopyToMC As Boolean, ByVal ReadRecipt As Boolean, ByVal DeliveryReceipt As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            Status("Creating Email")
            Dim strHTML As String = PrintReport(False, True)
            If strHTML Is Nothing Then
                Me.Cursor = Cursors.Default
                Status("")
                popupEmailOwner.HidePopup()
                Exit Sub
            End If
            Status("Sending to Server")
            If Sendtest Then
                Dim Result As String = VS.SendEmailTemplate(Username, Password, UserID, TemplateID, True, eUser.Email, OwnerUserID, 0, 0, True, strHTML, CopyToMC, ReadRecipt, DeliveryReceipt, General.PropertyID)
                If Result <> "" Then Throw New Exception(Result)
                Status("Test Email sent")
            Else
                Dim Result As String = VS.SendEmailTemplate(Username, Password, UserID, TemplateID, False, "", OwnerUserID, 0, 0, True, strHTML, CopyToMC, ReadRecipt, DeliveryReceipt, General.PropertyID)
                If Result <> "" Then Throw New Exception(Result)
                Status("Email sent")
            End If
            popupEmailOwner.HidePopup()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            popupEmailOwner.HidePopup()
            MsgBoxDX("Error sending email for " & frmCylavio.PL.Text & ": " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Sub EnableDisableEmailOwner()
        ' The annual view is never emailed from here.
        If radView.EditValue = "Annual" Then
            btnPopupEmailOwner.Enabled = False
            Exit Sub
        End If

        Try
            Dim MonthID As Integer
            'Disable button if the month has not ended
            MonthID = cmbMonth.SelectedIndex
            If MonthID = 0 Then
                btnPopupEmailOwner.Enabled = False
                Exit Sub
            End If

            Dim Year As Integer
            If cmbYear.Text <> "" Then
                Year = cmbYear.Text
            Else
                Year = Date.Now.Year
            End If

            ' Finds the last day of the chosen month. For example, index 4 gives 30 days, so the
            ' end date is 30 April of the chosen year. An empty year text falls back to the
            ' current year.
            Dim Days As Integer = Date.DaysInMonth(Year, MonthID)
            Dim EndDate As New Date(Year, MonthID, Days)
            ' Emailing is allowed only once the whole month lies on or before Escrow.MonthEndDate.
            If EndDate > Escrow.MonthEndDate Then
                btnPopupEmailOwner.Enabled = False
            Else
                btnPopupEmailOwner.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub popupEmailOwner_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles popupEmailOwner.Popup
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Templates are reloaded from the server each time the popup opens, so new templates
            ' appear without restarting.
            Dim dsNewsletters As DataSet = VS.GetEmailTemplates(Username, Password, UserID, 0, True, 1)
            Me.Cursor = Cursors.Default
            gleNewsLetter.Properties.DataSource = dsNewsletters.Tables(0)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error reading templates: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            popupEmailOwner.HidePopup()
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Handles both the month and the year combos, since either change moves the end date that
    ''' EnableDisableEmailOwner checks.
    ''' </summary>
    Private Sub cmbMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbYear.SelectedIndexChanged, cmbMonth.SelectedIndexChanged
        EnableDisableEmailOwner()
    End Sub

    Private Sub btnPopupEmailOwner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopupEmailOwner.Click
    End Sub

    Private Sub btnEmailAllOwners_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmailAllOwners.Click
        frmEmailAllOwnerAccounts.ShowDialog()
    End Sub


    Private Sub popupOAChanges_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles popupOAChanges.Popup
        ' The audit is for the current transaction, looked up by its ID, so nothing is fetched
        ' when no row is selected.
        If Me.BSEscrow.Position < 0 Then Exit Sub
        Dim dsAudit As DataSet
        Try
            Me.Cursor = Cursors.WaitCursor
            dsAudit = VS.GetOwnerAccountAudit(Username, Password, UserID, 0, 0, Date.Now, Date.Now, 0, True, True, True, Me.BSEscrow.Current("ID"))
            GridOwnerAccount.DataSource = dsAudit.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnTrackChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrackChanges.Click

    End Sub

    Private Sub btnPrintAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintAll.Click
        If MsgBoxDX("This will print all owner accounts for the selected month / year." & vbCrLf & vbCrLf & "Are you sure?", "Print all owner accounts?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The main form is disabled while printing so the property list cannot be changed
            ' mid-run. The Finally block re-enables it even if a print fails.
            frmCylavio.Enabled = False
            Try
            For Each dRow As DataRow In dsPropertyList.Tables(0).Rows
                Dim PropID As Integer = CInt(dRow("ID"))
                ' PrintReport takes the property name from frmCylavio.PL, so each property is
                ' selected before its report is printed.
                frmCylavio.PL.EditValue = PropID
                ' No preview and no HTML, so each report goes straight to the printer.
                PrintReport(False, False)
                ' DoEvents lets pending window messages, including those caused by the property
                ' change, run before the next property is selected.
                Application.DoEvents()
            Next
            Finally
            frmCylavio.Enabled = True
            End Try
        End If
    End Sub

    Private Sub txtPaymentURL_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles txtPaymentURL.OpenLink

    End Sub


End Class
