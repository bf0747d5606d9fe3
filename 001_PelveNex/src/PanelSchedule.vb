''' <summary>
''' The MC's scheduler / planner on the reminders screen: one row per property (the signed-in
''' property list) and the MC's own schedule entries from the service. The tab reloads it each time
''' it is opened and Save All saves it. With "Selected property" chosen, only the property picked in
''' the main window is shown; frmCylavio keeps that filter in step when the property changes.
''' </summary>
Public Class PanelSchedule

    ''' <summary>
    ''' Replaced by each successful GetSchedule call.
    ''' </summary>
    Private dsSchedule As New DataSet

    Public Sub GetSchedule()
        Try
            Me.Cursor = Cursors.WaitCursor
            If General.dsPropertyList IsNot Nothing AndAlso General.dsPropertyList.Tables.Contains("Properties") Then
                BSResources.DataSource = General.dsPropertyList.Tables("Properties")
            End If
            dsSchedule = General.VS.GetSchedule(General.Username, General.Password, General.UserID)
            BSSchedule.DataSource = dsSchedule.Tables(0)
            SetResourceFilter()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting schedule: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sends only added, changed and deleted entries. An empty reply means saved; otherwise the
    ''' changes stay pending and go again with the next save.
    ''' </summary>
    Public Sub SaveSchedule()
        If General.DemoMode Then Exit Sub
        BSSchedule.EndEdit()
        If Not dsSchedule.HasChanges Then Exit Sub
        Try
            General.Status("Saving Schedule")
            Me.Cursor = Cursors.WaitCursor
            Dim res As String = General.VS.SaveSchedule(General.Username, General.Password, General.UserID, dsSchedule.GetChanges())
            Me.Cursor = Cursors.Default
            If res = "" Then
                dsSchedule.AcceptChanges()
            Else
                General.MsgBoxDX("Error saving schedule: " & res, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            General.Status("")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error saving schedule: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub SetResourceFilter()
        If radShowProperties.EditValue = 1 Then
            SS1.Resources.Filter = "[Id]= " & General.PropertyID
        Else
            SS1.Resources.Filter = ""
        End If
    End Sub

    Private Sub radShowProperties_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radShowProperties.EditValueChanged
        SetResourceFilter()
    End Sub
End Class
