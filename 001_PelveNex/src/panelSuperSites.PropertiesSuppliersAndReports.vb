' Manages property assignments for the selected agent and supplier, and the booking reports with
' their printing, inside the super-site panel. Each editable list follows the same cycle: it is
' loaded into a DataSet field and bound through its BindingSource. Later, EndEdit commits the
' grid's pending edit, only GetChanges is sent to VS, and AcceptChanges runs only when the
' returned string is empty, so failed rows stay marked as changed for the next save. Handlers that
' switch selection or reload a list call SaveAgentPropertyList first, so unsaved edits are sent
' before the DataSet field is replaced. DemoMode makes every save, assign and remove path return
' before anything is sent.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting

Partial Public Class panelSuperSites
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub popupAddProperty_Popup(sender As Object, e As EventArgs) Handles popupAddProperty.Popup
        ' With no agent chosen (EditValue 0) there is nothing to list, so the drop-down is closed
        ' before the message appears and no list is requested.
        If gleAgent.EditValue = 0 Then
            ddbAddNewProperties.HideDropDown()
            MsgBoxDX("You must select an agent before you can assign properties", "Select agent", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            Cursor = Cursors.WaitCursor
            ' Replaces the whole add-property DataSet on every popup, so ticks from an earlier
            ' popup that were never assigned are discarded.
            dsAddPropertyList = VS.GetAddAgentPropertyList(Username, Password, UserID, gleAgent.EditValue)
            bsAddPropertyList.DataSource = dsAddPropertyList.Tables(0)
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting property list:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnAssignPropertiesToAgent_Click(sender As Object, e As EventArgs) Handles btnAssignPropertiesToAgent.Click
        ' The drop-down is closed before the DemoMode check, so in demo mode the button still
        ' closes the popup but saves nothing.
        ddbAddNewProperties.HideDropDown()
        If DemoMode Then Exit Sub

        ' Pending edits in the booking-agent and supplier property lists are saved before
        ' GetAgentProperties is called below.
        SaveAgentPropertyList()

        Try
            ' EndEdit pushes the row being edited into the DataTable; without it, the last tick
            ' made would not count toward HasChanges.
            bsAddPropertyList.EndEdit()
            If dsAddPropertyList.HasChanges Then
                Cursor = Cursors.WaitCursor
                Dim strErr As String
                strErr = VS.AddAgentProperty _
                (Username, Password, UserID, gleAgent.EditValue, _
                 dsAddPropertyList.GetChanges)
                ' An empty string is the only success signal. On failure the changes are kept, so
                ' pressing the button again resends the same rows.
                If strErr = "" Then
                    dsAddPropertyList.AcceptChanges()
                Else
                    Cursor = Cursors.Default
                    MsgBoxDX("Adding Properties:" & strErr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Cursor = Cursors.Default
                ' Runs after both success and failure, but only when something was changed; with
                ' no changes there is no call and no refresh.
                GetAgentProperties(gleAgent.EditValue)
            End If


        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Adding Properties:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bsBookingAgentPropertyList_CurrentChanged(sender As Object, e As EventArgs) Handles bsBookingAgentPropertyList.CurrentChanged
        ' Position is -1 when the list is empty or has no current row, so Remove is only enabled
        ' while a row is selected.
        If bsBookingAgentPropertyList.Position >= 0 Then
            btnRemoveProperty.Enabled = True
        Else
            btnRemoveProperty.Enabled = False
        End If
    End Sub

    Private Sub btnRemoveProperty_Click(sender As Object, e As EventArgs) Handles btnRemoveProperty.Click
        If DemoMode Then Exit Sub

        Dim strErr As String
        Try
            If bsBookingAgentPropertyList.Position >= 0 Then
                Dim strMessage As String = "Remove property '" & bsBookingAgentPropertyList.Current("MCPropertyName") & "' from agent '" & gleAgent.Text & "'?"
                If MsgBoxDX(strMessage, "Remove " & bsBookingAgentPropertyList.Current("MCPropertyName") & "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Cursor = Cursors.WaitCursor
                    ' The row's own ID and its PropertyID are both passed along with the agent, so
                    ' the removal targets this exact assignment row.
                    strErr = VS.DeleteAgentProperty(Username, Password, UserID, gleAgent.EditValue, bsBookingAgentPropertyList.Current("ID"), bsBookingAgentPropertyList.Current("PropertyID"))
                    Cursor = Cursors.Default
                    If strErr <> "" Then
                        MsgBoxDX("Error deleting property from list:" & strErr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' The list is refetched whether or not an error string came back, so the grid
                    ' shows what the call actually left in place.
                    GetAgentProperties(gleAgent.EditValue)
                End If

            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error deleting property from list:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the booking-agent list and the supplier list in turn with the same VS call; the final
    ''' Boolean is True for the agent list and False for the supplier list.
    ''' </summary>
    Sub SaveAgentPropertyList()
        If DemoMode Then Exit Sub

        Try

            bsBookingAgentPropertyList.EndEdit()
            If dsBookingAgentPropertyList.HasChanges Then
                Cursor = Cursors.WaitCursor
                Status("Saving agent property list")
                ' An error string from the agent list does not stop the supplier list from being
                ' saved. An exception, however, skips straight to the Catch, and the supplier list
                ' is not attempted.
                Dim Err As String = VS.SaveAgentPropertyList(Username, Password, UserID, dsBookingAgentPropertyList.GetChanges, True)
                If Err = "" Then
                    Status("")
                    dsBookingAgentPropertyList.AcceptChanges()
                Else
                    Cursor = Cursors.Default
                    MsgBoxDX("Error saving agent property list: " & Err, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Cursor = Cursors.Default
            End If
            bsSupplierPropertyList.EndEdit()
            If dsSupplierPropertyList.HasChanges Then
                Cursor = Cursors.WaitCursor
                Status("Saving supplier property list")
                Dim Err As String = VS.SaveAgentPropertyList(Username, Password, UserID, dsSupplierPropertyList.GetChanges, False)
                If Err = "" Then
                    Status("")
                    dsSupplierPropertyList.AcceptChanges()
                Else
                    Cursor = Cursors.Default
                    MsgBoxDX("Error saving supplier property list: " & Err, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error saving agent / supplier property list: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Sub SaveBookingsMadeForSuppliers()

        If DemoMode Then Exit Sub

        Try
            ' Commits the current grid edit so supplier reference changes typed into the report
            ' grid count toward HasChanges.
            BSBookingsMadeForSuppliers.EndEdit()
            If dsBookingsMadeForSuppliers.HasChanges = True Then
                Cursor = Cursors.WaitCursor
                Status("Saving Supplier Refs")
                Dim strErr As String
                strErr = VS.SaveBookingsMadeForSuppliers(Username, Password, UserID, dsBookingsMadeForSuppliers.GetChanges)
                Cursor = Cursors.Default
                If strErr = "" Then
                    Status("")
                    dsBookingsMadeForSuppliers.AcceptChanges()
                Else
                    Status("")
                    MsgBoxDX("Error: " & strErr, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Status("")
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub gleSupplier_EditValueChanged(sender As Object, e As EventArgs) Handles gleSupplier.EditValueChanged
        ' Saves before loading so that edits made for the previous supplier are sent before
        ' dsSupplierPropertyList is replaced.
        SaveAgentPropertyList()

        Dim id As Integer
        ' A Nothing EditValue converts to 0 here, and GetSupplierProperties then leaves the
        ' previously bound list in place.
        id = gleSupplier.EditValue
        GetSupplierProperties(id)
    End Sub
    Sub GetSupplierProperties(ByVal SupplierUserID As Integer)
        Try
            ' Only positive IDs load; zero or negative leaves both the DataSet and the grid
            ' binding unchanged.
            If SupplierUserID > 0 Then
                Cursor = Cursors.WaitCursor
                dsSupplierPropertyList = VS.GetSupplierPropertyList(Username, Password, UserID, SupplierUserID)
                bsSupplierPropertyList.DataSource = dsSupplierPropertyList.Tables(0)
                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting property list:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GridViewAgentModuleProperties_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridViewAgentModuleProperties.ShownEditor
        ' Limits the description-set lookup to sets belonging to the row's property. For example,
        ' PropertyID 42 gives the filter "[PropertyID] = 42", so only that property's sets can be
        ' picked.
        If GridViewAgentModuleProperties.FocusedColumn.FieldName = "DescriptionSetID" Then
            Dim row As DataRow = GridViewAgentModuleProperties.GetDataRow(GridViewAgentModuleProperties.FocusedRowHandle)
            Dim PropertyID As Integer = row("PropertyID")
            Dim view = (DirectCast(sender, GridView))
            Dim lookup As DevExpress.XtraEditors.GridLookUpEdit = (DirectCast(view.ActiveEditor, DevExpress.XtraEditors.GridLookUpEdit))
            Dim dt As DataTable = CType(lookup.Properties.DataSource, DataTable)
            ' The DataView is kept in the clone field so the RowClick handler can dispose it
            ' later; a new view is built each time the editor is shown.
            clone = New DataView(dt)
            clone.RowFilter = "[PropertyID] = " & PropertyID
            lookup.Properties.DataSource = clone

        End If
    End Sub

    Private Sub GridViewAgentModuleProperties_RowClick(sender As Object, e As RowClickEventArgs) Handles GridViewAgentModuleProperties.RowClick
        ' Releases the filtered view left by the last editor shown, and clears the field so it is
        ' not disposed twice.
        If Not (clone Is Nothing) Then
            clone.Dispose()
            clone = Nothing
        End If
    End Sub


    Private Sub dteStart_EditValueChanged(sender As Object, e As EventArgs) Handles dteStart.EditValueChanged
        ' An end date earlier than the start can no longer be picked. An end value already set
        ' stays as it is until it is edited.
        dteEnd.Properties.MinValue = dteStart.DateTime
    End Sub

    Private Sub btnRefreshReport_Click(sender As Object, e As EventArgs) Handles btnRefreshReport.Click
        ' Only the date part of each picker is used, so the time of day has no effect on the
        ' report range.
        Dim dw As Date = General.ConvertDateKindToUnspecified(dteStart.DateTime.Date)
        Dim wk As Date = General.ConvertDateKindToUnspecified(dteEnd.DateTime.Date)

        ' Only the report on the selected tab is fetched, and each report uses the same date range
        ' and radio-group value.
        If tabReports.SelectedTabPage Is tbMCViewAgentBookings Then
            Try
                Dim dsBookings As DataSet
                Cursor = Cursors.WaitCursor
                dsBookings = VS.GetReportBookingsMadeByAgent(Username, Password, UserID, 0, radArrivalOrAdded.EditValue, dw, wk)
                Cursor = Cursors.Default
                BSBookingsMadeByAgents.DataSource = dsBookings.Tables(0)
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error reading data: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
        If tabReports.SelectedTabPage Is tbAgentViewBookings Then
            Try
                Cursor = Cursors.WaitCursor
                ' The result is stored in the dsBookingsMadeForSuppliers field, not in a local as
                ' the agent report above is, because SaveBookingsMadeForSuppliers later sends
                ' edits from this DataSet.
                dsBookingsMadeForSuppliers = VS.GetReportBookingsMadeForSupplier(Username, Password, UserID, 0, radArrivalOrAdded.EditValue, dw, wk)
                Cursor = Cursors.Default
                BSBookingsMadeForSuppliers.DataSource = dsBookingsMadeForSuppliers.Tables(0)
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error reading data: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub btnPrintReport_Click(sender As Object, e As EventArgs) Handles btnPrintReport.Click
        ' A new printing system is built for each click, and both it and the link are disposed at
        ' the end.
        Dim GridPrinter As New PrintableComponentLink(New PrintingSystem())

        If tabReports.SelectedTabPage Is tbMCViewAgentBookings Then

            GridPrinter.Component = GridBookingsMadeByAgents
            GridPrinter.Landscape = True
            ' ShowPreviewDialog is modal, so the disposal below only runs after the preview is
            ' closed.
            GridPrinter.ShowPreviewDialog()
        End If
        If tabReports.SelectedTabPage Is tbAgentViewBookings Then

            GridPrinter.Component = GridBookingsMadeForSuppliers
            GridPrinter.Landscape = True
            GridPrinter.ShowPreviewDialog()
        End If
        GridPrinter.PrintingSystemBase.Dispose()
        GridPrinter.Dispose()
    End Sub

    Private Sub btnAutoSetupAgentProperties_Click(sender As Object, e As EventArgs) Handles btnAutoSetupAgentProperties.Click
        Dim AgentUserID As Integer
        AgentUserID = gleAgent.EditValue
        ' A missing agent converts to 0 and is skipped with no message.
        If AgentUserID > 0 Then
            Try
                Cursor = Cursors.WaitCursor
                Dim Err As String
                Err = VS.AutoAllocatePropertiesToAgent(Username, Password, UserID, AgentUserID)
                Cursor = Cursors.Default
                ' The assigned list is refreshed only on success; on failure the grid keeps its
                ' old contents.
                If Err = "" Then
                    GetAgentProperties(AgentUserID)
                Else
                    MsgBoxDX("Error: " & Err, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub GridViewPendingAgentBookings_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles GridViewPendingAgentBookings.PopupMenuShowing
        ' Only the row menu is replaced. Setting Allow to False stops the grid's own menu so that
        ' just PopupMenu1 appears at the mouse position.
        If e.MenuType = GridMenuType.Row Then
            PopupMenu1.ShowPopup(System.Windows.Forms.Cursor.Position)
            e.Allow = False
        End If
    End Sub

    Private Sub btnRateDetails_Click(sender As Object, e As EventArgs) Handles btnRateDetails.Click
        ViewTotalBookingSummary()
    End Sub
    ''' <summary>
    ''' Shared by the button and the context menu, and does nothing when the bookings list has no
    ''' current row.
    ''' </summary>
    Sub ViewTotalBookingSummary()
        If BSAgentBookings.Position >= 0 Then
            Dim ID As Integer
            ID = BSAgentBookings.Current("ID")
            Dim F As New frmTotalBookingSummary
            ' BookingID is set before ShowDialog, and the form is disposed once the modal dialog
            ' returns.
            F.BookingID = ID
            F.ShowDialog()
            F.Dispose()
        End If
    End Sub
    Private Sub mnuTotalBookingSummary_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuTotalBookingSummary.ItemClick
        ViewTotalBookingSummary()
    End Sub


    Private Sub btnAddSuperSiteAgent_Click(sender As Object, e As EventArgs) Handles btnAddSuperSiteAgent.Click
        Dim f As New frmAddSuperSiteAgent
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim AgentID As Integer
            ' NewAgentID is read before Dispose, because the form is not used after it is
            ' disposed.
            AgentID = f.NewAgentID
            f.Dispose()
            ' Both lists are reloaded only when the dialog gives a positive ID, so an OK without a
            ' new agent changes nothing.
            If AgentID > 0 Then
                GetSuperSiteAgents()
                GetAgentList()
            End If
        Else
            f.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Has no error handling, so a failed call propagates to the caller, and the wait cursor set
    ''' here is not reset.
    ''' </summary>
    Sub GetSuperSiteAgents()
        Cursor = Cursors.WaitCursor
        dsSupersiteAgents = VS.GetSuperSiteAgents(Username, Password, UserID, True)
        Cursor = Cursors.Default
        BSSupersiteAgents.DataSource = dsSupersiteAgents.Tables(0)
        ' The second table of the same result feeds the booking-category lookup, so both are
        ' always replaced together.
        gleBookingCategory.DataSource = dsSupersiteAgents.Tables(1)

    End Sub

    Sub SaveSupersiteAgents()

        If DemoMode Then Exit Sub

        Try
            BSSupersiteAgents.EndEdit()
            ' Same save cycle as the other lists: only changed rows are sent, and they are
            ' accepted only on an empty error string.
            If dsSupersiteAgents.HasChanges = True Then
                Cursor = Cursors.WaitCursor
                Status("Saving Supersite Agents")
                Dim strErr As String
                strErr = VS.SaveSupersiteAgentSettings(Username, Password, UserID, dsSupersiteAgents.GetChanges)
                Cursor = Cursors.Default
                If strErr = "" Then
                    Status("")
                    dsSupersiteAgents.AcceptChanges()
                Else
                    Status("")
                    MsgBoxDX("Error Saving Supersite Agents: " & strErr, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Status("")
            MsgBoxDX("Error Saving Supersite Agents: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GridViewBookingsMadeByAgents_DoubleClick(sender As Object, e As EventArgs) Handles GridViewBookingsMadeByAgents.DoubleClick
        ' Opens the summary for the double-clicked booking; the Position check skips an empty
        ' grid.
        If BSBookingsMadeByAgents.Position >= 0 Then
            ShowTotalBookingSummary(BSBookingsMadeByAgents.Current("ID"))
        End If
    End Sub

    Private Sub GridViewBookingsMadeForSuppliers_DoubleClick(sender As Object, e As EventArgs) Handles GridViewBookingsMadeForSuppliers.DoubleClick
        If BSBookingsMadeForSuppliers.Position >= 0 Then
            ShowTotalBookingSummary(BSBookingsMadeForSuppliers.Current("ID"))
        End If
    End Sub

End Class
