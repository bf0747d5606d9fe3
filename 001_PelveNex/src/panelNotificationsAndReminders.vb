''' <summary>
''' Loads, edits and saves balance-due reminder email settings. GetBalanceReminderSettings fetches a
''' DataSet from General.VS, points BSMC_Settings and BSEmailTemplates at its MC_Settings and
''' EmailTemplates tables, and then binds the editors. SaveBalanceReminderSettings works on that
''' same dsMC_Settings, so a save only has something to send after a load. Selecting the scheduler
''' tab also loads the schedule panel.
''' </summary>
Public Class panelNotificationsAndReminders
    Dim dsMC_Settings As New DataSet
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Dock = DockStyle.Fill

        General.ShowRentalExchangeMessage()
    End Sub

    Public Sub GetBalanceReminderSettings()
        Try
            Cursor = Cursors.WaitCursor
            dsMC_Settings = General.VS.GetBalanceDueEmailSettings(General.Username, General.Password, General.UserID)

            Me.BSMC_Settings.DataSource = dsMC_Settings.Tables("MC_Settings")
            Me.BSEmailTemplates.DataSource = dsMC_Settings.Tables("EmailTemplates")

            BindControls()
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Public Sub BindControls()
        ' This Static flag keeps its value across calls, so the editors are bound only on the
        ' first load. Adding a second binding for the same property would throw, and later loads
        ' only swap the binding sources' DataSource.
        Static BindingsAdded As Boolean = False

        If Not BindingsAdded Then
            Me.ckSendAutoBalanceDueReminder.DataBindings.Add("EditValue", BSMC_Settings, "SendAutoBalanceDueReminder")
            Me.gleBalanceDueTemplateID.DataBindings.Add("EditValue", BSMC_Settings, "BalanceDueTemplateID")
            Me.txtCopyBalanceDueReminderTo.DataBindings.Add("EditValue", BSMC_Settings, "CopyBalanceDueReminderTo")
            Me.txtDefaultBalanceDueWeeks.DataBindings.Add("EditValue", BSMC_Settings, "DefaultBalanceDueWeeks")
            Me.radRemindEveryXHours.DataBindings.Add("EditValue", BSMC_Settings, "RemindEveryXHours")

            BindingsAdded = True
        End If
    End Sub
    Public Sub SaveBalanceReminderSettings()
        ' EndEdit moves any pending edit from the bound editors into the DataRow, so that
        ' HasChanges can see it.
        BSMC_Settings.EndEdit()

        If Not dsMC_Settings.HasChanges Then
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor
            ' Only changed rows are sent. An empty return string means success, and any other text
            ' is shown as the error.
            Dim retval As String = General.VS.SaveBalanceDueEmailSettings(General.Username, General.Password, General.UserID, dsMC_Settings.GetChanges)

            If retval = "" Then
                ' Clearing the row states means the next save sends nothing unless the rows are
                ' edited again. On failure the changes are kept, so a later save sends them again.
                dsMC_Settings.AcceptChanges()
            Else
                Cursor = Cursors.Default
                General.MsgBoxDX("Error: " & retval, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub ckSendAutoBalanceDueReminder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSendAutoBalanceDueReminder.CheckedChanged
        Me.pnlReminders.Enabled = ckSendAutoBalanceDueReminder.Checked
    End Sub

    Private Sub btnClearNumWeeks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearNumWeeks.Click
        Me.txtDefaultBalanceDueWeeks.EditValue = Nothing
    End Sub

    Private Sub tabMain_SelectedPageChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tabMain.SelectedPageChanging
        ' The schedule is reloaded each time the scheduler tab is about to be shown.
        If e.Page Is tbScheduler Then
            pnlSchedule.GetSchedule()
        End If
    End Sub
End Class
