' Loads the amounts due to property owners as of the chosen balance date from the VS service, lets
' the user pick rows and number checks, and prints them through an XtraReport preview. Every
' handler works on the one form-level dataset, which GetProperties replaces on each load, so
' selections and check numbers last only until the next refresh. Once the user confirms that
' printing succeeded, the same dataset goes back to the service to create bills and debit owner
' accounts.
Imports DevExpress.XtraReports.UI

Public Class frmPayOwners

    Dim dsProperties As New DataSet()

    Sub New()

        InitializeComponent()
        GetProperties()
        ' If the first load fails, the dataset has no tables and indexing Tables(0) would throw.
        If dsProperties.Tables.Count > 0 Then AutoSelectChecks()

    End Sub

    Sub AutoSelectChecks()
        For Each row In dsProperties.Tables(0).Rows
            ' Rows owed a positive amount are selected and the rest cleared, e.g. 150 gives True
            ' and 0 gives False.
            row("Selected") = row("AmountToPayOwner") > 0
        Next
    End Sub


    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        If dsProperties.HasChanges() = True Then
            If MsgBoxDX("This will clear any changes you have made to the amount to pay owners." & vbNewLine & vbNewLine & _
                        "Are you sure you would like to refresh the data?", "Refresh", _
                        MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                Return
            End If
        End If

        GetProperties()
        AutoSelectChecks()
    End Sub

    Sub GetProperties()
        Try
            Cursor = Cursors.WaitCursor

            ' If this call throws, the previous dataset and binding stay in place.
            dsProperties = VS.GetPaymentsDueToOwnerReport(Username, Password, UserID, radBalanceDate.EditValue)
            BSProperties.DataSource = dsProperties.Tables(0)

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub txtCheckNumberFrom_EditValueChanged(sender As Object, e As EventArgs) Handles txtCheckNumberFrom.EditValueChanged
        ' Numbering is offered only for a starting number above zero.
        btnAutoNumberChecks.Enabled = txtCheckNumberFrom.EditValue > 0
    End Sub

    Private Sub btnAutoNumberChecks_Click(sender As Object, e As EventArgs) Handles btnAutoNumberChecks.Click
        Dim CheckNumber As Int32 = txtCheckNumberFrom.EditValue
        For Each row In dsProperties.Tables(0).Rows
            ' Val reads non-numeric text as 0, so such rows are skipped.
            If row("Selected") And Val(row("AmountToPayOwner").ToString) > 0 Then
                ' Numbers run on without gaps over qualifying rows only: starting at 1001,
                ' selected rows owed 200, 0 and 75 get 1001, nothing and 1002.
                row("CheckNumber") = CheckNumber
                CheckNumber += 1
            End If
        Next
    End Sub

    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        SelectAll()
    End Sub

    Private Sub btnClearAll_Click(sender As Object, e As EventArgs) Handles btnClearAll.Click
        ClearAll()
    End Sub

    Sub SelectAll()
        For Each row In dsProperties.Tables(0).Rows
            row("Selected") = 1
        Next
    End Sub

    Sub ClearAll()
        For Each row In dsProperties.Tables(0).Rows
            row("Selected") = 0
        Next
    End Sub


    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub


    Private Sub btnPrintChecks_Click(sender As Object, e As EventArgs) Handles btnPrintChecks.Click
        PrintChecks()
    End Sub

    Sub PrintChecks()

        Cursor = Cursors.WaitCursor

        For Each row In dsProperties.Tables(0).Rows
            If row("Selected") = True Then
                ' Only selected rows get the amount in words, but the report binds the whole
                ' dataset.
                row("AmountInWords") = DollarsToString(row("AmountToPayOwner"), "", "", True)
            End If
        Next

        Dim r As New rptOwnerChecks
        r.DataSource = dsProperties
        r.lblCheckNumber.Visible = ckIncludeCheckNumber.Checked
        r.ShowPrintMarginsWarning = False
        Cursor = Cursors.Default
        ' The preview is modal, so the confirmation below waits until it is closed.
        r.ShowPreviewDialog()
        r.Dispose()

        If MsgBoxDX("If you confirm that all checks printed successfully then a bill will be created for each check" & vbNewLine & _
                    "and the amount will be debited from the owner account." & vbNewLine & vbNewLine & _
                    "Did all the checks print successfully?", "Successful?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Try
                Cursor = Cursors.WaitCursor
                ' The service reports failure through a non-empty message as well as by throwing.
                Dim Message As String = VS.CreateBillsFromOwnerChecksAndDeductFromOwnerAccount(Username, Password, UserID, eUser.AccessControl.UserID, dsProperties)
                Cursor = Cursors.Default

                If Message = "" Then
                    ' The form closes only on an empty message, so on failure the data stays open
                    ' for another try.
                    Close()
                Else
                    MsgBoxDX("Error adding bill / debiting owner account: " & vbNewLine & Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error adding bill / debiting owner account: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If

    End Sub


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Restores the positive-amount selection and overwrites any manual choices.
        AutoSelectChecks()
    End Sub
End Class
