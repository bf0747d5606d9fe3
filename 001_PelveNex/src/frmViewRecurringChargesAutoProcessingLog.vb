''' <summary>
''' Setting RecurringChargeRowID loads that charge's processing log and binds its first table to the
''' grid; if loading fails, the user is told and the form closes.
''' </summary>
Public Class frmViewRecurringChargesAutoProcessingLog
    Public WriteOnly Property RecurringChargeRowID() As Integer
        Set(ByVal ID As Integer)
            Me.Cursor = Cursors.WaitCursor
            Try
                Dim DS As DataSet = VS.GetRecurringEscrowPaymentsLog(Username, Password, UserID, ID)
                GridControlViewLog.DataSource = DS.Tables(0)
            Catch ex As Exception
                ' The wait cursor is cleared before the message box, so it is not shown while the
                ' error is on screen.
                Me.Cursor = Cursors.Default
                Call MsgBoxDX("Error reading log", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End Try
            Me.Cursor = Cursors.Default
        End Set
    End Property
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
