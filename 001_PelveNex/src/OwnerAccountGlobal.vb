' Lets the user pick a statement date range, typed or chosen from a quick-pick list, and previews
' an owner account report for it. SetDates fills both date editors from the quick pick and raises
' UpdatingDate so the editors' change handlers don't switch the pick to Custom. A manual date edit
' sets the pick to Custom. The View button fetches a DataSet for the range and the summary or
' detail choice, then previews the matching report bound to its first table.
Imports DevExpress.XtraReports.UI

Public Class OwnerAccountGlobal
    ''' <summary>
    ''' True only while SetDates writes the editors; the EditValueChanged handlers read it to tell
    ''' those writes from user edits.
    ''' </summary>
    Dim UpdatingDate As Boolean = False

    Sub New()
        InitializeComponent()
        SetDates()
    End Sub

    Sub SetDates()
        ' Raised before any editor is set, because each assignment fires EditValueChanged; without
        ' it the pick would become Custom partway through the update.
        UpdatingDate = True
        Dim newDate As Date
        ' A text matched by no case, such as Custom, leaves the editors unchanged. For Previous
        ' Year in year Y, the range runs from Jan 1 to Dec 31 of Y-1.
        Select Case cmbQuickPick.Text
            Case "Previous Year"
                newDate = DateAdd(DateInterval.Year, -1, Date.Now.Date)
                dteStartDate.DateTime = New Date(newDate.Year, 1, 1)
                dteEndDate.DateTime = New Date(newDate.Year, 12, 31)
            Case "Previous Month"
                newDate = DateAdd(DateInterval.Month, -1, Date.Now.Date)
                dteStartDate.DateTime = New Date(newDate.Year, newDate.Month, 1)
                dteEndDate.DateTime = New Date(newDate.Year, newDate.Month, Date.DaysInMonth(Date.Now.Year, newDate.Month))
            Case "Current Year"
                dteStartDate.DateTime = New Date(Date.Now.Year, 1, 1)
                dteEndDate.DateTime = New Date(Date.Now.Year, 12, 31)
            Case "Current Month"
                dteStartDate.DateTime = New Date(Date.Now.Year, Date.Now.Month, 1)
                dteEndDate.DateTime = New Date(Date.Now.Year, Date.Now.Month, Date.DaysInMonth(Date.Now.Year, Date.Now.Month))
        End Select

        UpdatingDate = False
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        GetReport()
    End Sub

    Sub GetReport()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Both dates are sent with an unspecified kind, and the radio value is passed as the
            ' summary flag.
            Dim Ds As DataSet = VS.Report_OwnerAccountGlobal(Username, Password, UserID, _
                                                         General.ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), _
                                                         General.ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)), _
                                                         CBool(radSummaryDetail.EditValue))
            Me.Cursor = Cursors.Default

            ' True selects the summary report and False the detail report; both get the same
            ' subtitle and company name.
            If CBool(radSummaryDetail.EditValue) = True Then
                'Displays summary report
                Dim Rpt As New OwnerAccountGlobalSummary
                Rpt.DataSource = Ds.Tables(0)


                Dim dteStart As String = Format(dteStartDate.EditValue, "MMM dd, yyyy")
                Dim dteEnd As String = Format(dteEndDate.EditValue, "MMM dd, yyyy")
                CType(Rpt.txtSubTitle, DevExpress.XtraReports.UI.XRFieldEmbeddableControl).Text = "Statement Date from " & dteStart & " to " & dteEnd

                CType(Rpt.txtMCName, DevExpress.XtraReports.UI.XRFieldEmbeddableControl).Text = eUser.MCCompanyName

                Rpt.ShowRibbonPreviewDialog()
                ' The preview is shown as a dialog, so the report is disposed only after it
                ' closes.
                Rpt.Dispose()

            Else
                'Displays detail report
                Dim Rpt2 As New OwnerAccountGlobalDetail
                Rpt2.DataSource = Ds.Tables(0)

                Dim dteStart As String = Format(dteStartDate.EditValue, "MMM dd, yyyy")
                Dim dteEnd As String = Format(dteEndDate.EditValue, "MMM dd, yyyy")
                CType(Rpt2.txtSubTitle, DevExpress.XtraReports.UI.XRFieldEmbeddableControl).Text = "Statement Date from " & dteStart & " to " & dteEnd

                CType(Rpt2.txtMCName, DevExpress.XtraReports.UI.XRFieldEmbeddableControl).Text = eUser.MCCompanyName

                Rpt2.ShowRibbonPreviewDialog()
                Rpt2.Dispose()

            End If


        Catch ex As Exception
            ' Restores the cursor here too, since a failed call skips the earlier reset.
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteStartDate.EditValueChanged
        ' Keeps the end date from coming before the start: its minimum follows the start, and an
        ' earlier end is raised to match it.
        dteEndDate.Properties.MinValue = CDate(dteStartDate.EditValue)
        If dteEndDate.EditValue IsNot Nothing AndAlso CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = dteStartDate.EditValue
        End If
        If UpdatingDate = False Then
            cmbQuickPick.Text = "Custom"
        End If
    End Sub

    Private Sub dteEndDate_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteEndDate.EditValueChanged
        If UpdatingDate = False Then
            cmbQuickPick.Text = "Custom"
        End If
    End Sub

    Private Sub cmbQuickPick_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbQuickPick.SelectedIndexChanged
        SetDates()
    End Sub
End Class
