' Finalizes a chosen month through General.VS.SetEscrowMonthEnd: Load preselects the previous
' month, and OK runs SetMonthEnd, which derives the month's last day, asks for confirmation, calls
' the service and closes the form.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Public Class frmSetMonthEnd

    Private Sub frmSetMonthEnd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Years run from next year down to three years back, newest first; in 2025 the list is
        ' 2026 to 2022.
        For intYear As Integer = Date.Now.Year + 1 To Date.Now.Year - 3 Step -1
            Me.cmbYear.Properties.Items.Add(intYear)
        Next

        ' Year and month both come from one date shifted back a month, so in January 2025 the
        ' defaults become 2024 and December.
        cmbYear.Text = CStr(DateAdd(DateInterval.Month, -1, Date.Now.Date).Year)

        cmbMonth.EditValue = DateAdd(DateInterval.Month, -1, Date.Now.Date).Month

        Me.radApplyTo.EditValue = False

    End Sub

    Public Sub SetMonthEnd()
        Dim dtMonthEnd As Date
        Dim strError As String

        ' Text such as "29 February 2024" is built from the days in the chosen month, giving that
        ' month's last day.
        dtMonthEnd = CDate(CStr(DateTime.DaysInMonth(CInt(cmbYear.Text), CInt(cmbMonth.EditValue))) & " " & MonthName(CInt(cmbMonth.EditValue)) & " " & cmbYear.Text)

        If General.MsgBoxDX("Are you sure you would like to finalize to " & Format(dtMonthEnd, "dd MMM yyyy") & "?" & vbNewLine & vbNewLine & _
                    "Once you have finalized the month this can not be undone and you will not be able to make any" & vbNewLine & _
                    "additions, deletions or modifications to transactions prior to this date.", "Please confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        If General.DemoMode Then
            Me.Close()
        End If

        Me.Cursor = Cursors.WaitCursor

        ' An empty returned string means success; any other text is the error shown below.
        strError = General.VS.SetEscrowMonthEnd(General.Username, General.Password, General.PropertyID, General.UserID, General.ConvertDateKindToUnspecified(dtMonthEnd), CBool(Me.radApplyTo.EditValue))

        Me.Cursor = Cursors.Default

        If strError <> "" Then
            General.MsgBoxDX("Could not finalize the month: " & strError, "Error Finalizing Month", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SetMonthEnd()
    End Sub

    Public LastMonthEnd As Date

End Class
