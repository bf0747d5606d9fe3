' Loads, binds and saves the management-company settings shown on this panel. Each group of
' settings lives in its own DataSet, which is fetched from and saved back to the VS service with
' the current user's credentials. Get methods replace a DataSet and point a BindingSource or
' control bindings at it. Selecting a tab triggers the load for the matching group. SaveMCSettings
' ends pending edits and sends only the changed rows of each DataSet. It calls AcceptChanges only
' when the service returns an empty string, so a group that failed stays dirty and is resent on
' the next save.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base


Partial Public Class PanelGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "MC Settings"


    ''' <summary>
    ''' Every binding targets the DataTable itself rather than a BindingSource, so each control
    ''' shows and edits that table's current row, which is its first row after a fresh load.
    ''' </summary>
    Public Sub BindMCSettings()
        ' Clears each binding before adding it because GetMCSettings replaces dsMCSettings on every
        ' load, as BindDefaultBookingCategories does.
        txtMinimumEscrowAccountBalance.DataBindings.Clear()
        txtMinimumEscrowAccountBalance.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "MinimumEscrowBalance")
        ckSendOnlyBaseOwnerAmountToOwnerAccount.DataBindings.Clear()
        ckSendOnlyBaseOwnerAmountToOwnerAccount.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "SendOnlyBaseOwnerAmountToOwnerAccount")
        txtOwnerStatementHeader.DataBindings.Clear()
        txtOwnerStatementHeader.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "OwnerStatementHeader")
        txtFooter.DataBindings.Clear()
        txtFooter.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "OwnerStatementFooter")
        txtGuestBookingConfirmationFooter.DataBindings.Clear()
        txtGuestBookingConfirmationFooter.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "GuestBookingConfirmationFooter")
        txtMCCommissionPercent.DataBindings.Clear()
        txtMCCommissionPercent.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "DefaultMCCommission")
        cmbDefaultCheckinTime.DataBindings.Clear()
        cmbDefaultCheckinTime.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "DefaultCheckinTime")
        cmbDefaultCheckoutTime.DataBindings.Clear()
        cmbDefaultCheckoutTime.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "DefaultCheckoutTime")
        radTaxReportsBasedOnDepartureDate.DataBindings.Clear()
        radTaxReportsBasedOnDepartureDate.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "TaxReportsBasedOnDepartureDate")
        radCleaningChargeHourly.DataBindings.Clear()
        radCleaningChargeHourly.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "CleaningChargeHourly")
        txtCleaningChargeHourlyRate.DataBindings.Clear()
        txtCleaningChargeHourlyRate.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "CleaningChargeHourlyRate")
        ckAllowOwnersToSeeOwnerBookingAmount.DataBindings.Clear()
        ckAllowOwnersToSeeOwnerBookingAmount.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "AllowOwnersToSeeOwnerBookingAmount")
        gleDefaultCleaner.DataBindings.Clear()
        gleDefaultCleaner.DataBindings.Add("EditValue", dsMCSettings.Tables(0), "DefaultCleaner")

        ' Escrow categories are reloaded every time the MC settings are bound, so they stay in
        ' step with each fetch of dsMCSettings.
        LoadEscrowCategories()
    End Sub

    ''' <summary>
    ''' Besides the MC settings, a full load refreshes booking categories and the cleaner list
    ''' behind BSCleaners. The wait cursor is set on frmCylavio rather than on this panel.
    ''' </summary>
    Public Sub GetMCSettings()
        frmCylavio.Cursor = Cursors.WaitCursor
        ' dsMCSettings must be replaced before BindMCSettings runs, because the bindings capture
        ' the table instance that exists when they are added.
        dsMCSettings = VS.GetMCSettings(General.Username, General.Password, General.UserID)
        BindMCSettings()
        GetBookingCategories()
        Dim dsCleaners As DataSet = VS.GetCleaners(General.Username, General.Password, General.UserID)
        BSCleaners.DataSource = dsCleaners.Tables(0)
        frmCylavio.Cursor = Cursors.Default
    End Sub

    Public Sub SaveMCSettings()
        ' In demo mode nothing is sent, including the groups that SaveMCSettings delegates to
        ' further down.
        If DemoMode = True Then Exit Sub

        ' Users without the MC flag return here without any group being saved.
        If eUser.MC Then
            Me.Cursor = Cursors.WaitCursor

            ' Ending the edit on the first row pushes a value still held by a bound control into
            ' the row, so HasChanges sees it. This is done only when there is exactly one table,
            ' and a table with no rows would make Rows(0) throw.
            If dsMCSettings.Tables.Count = 1 Then
                dsMCSettings.Tables(0).Rows(0).EndEdit()
            End If

            If dsMCSettings.HasChanges Then
                Status("Saving MC General Settings")
                ' GetChanges sends only added, modified and deleted rows. An empty return string
                ' means success, and any other text is shown as the error.
                Dim sCode As String = VS.SaveMCSettings(General.Username, General.Password, General.UserID, dsMCSettings.GetChanges)
                If sCode = "" Then
                    ' AcceptChanges clears the change flags so the rows are not sent again. On an
                    ' error the flags remain, and the next call retries the same rows.
                    dsMCSettings.AcceptChanges()
                Else
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error saving MC Settings: " & sCode, "Error saving MC Settings", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                Me.Cursor = Cursors.Default
                Status("")
            End If

            ' Each group is saved independently: a failed group shows its own message and does not
            ' stop the groups after it.
            If dsEscrowCategories.HasChanges Then
                Status("Saving Account Categories")
                Me.Cursor = Cursors.WaitCursor
                Dim sCode As String = VS.SaveEscrowCategories(General.Username, General.Password, General.UserID, dsEscrowCategories.GetChanges)
                If sCode = "" Then
                    dsEscrowCategories.AcceptChanges()
                Else
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error saving MC Settings (Category List): " & sCode, "Error saving MC Settings Category List", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                Status("")
                Me.Cursor = Cursors.Default
            End If


            If dsCleaningCosts.HasChanges Then
                Status("Saving Cleaning Costs")
                Me.Cursor = Cursors.WaitCursor
                Dim sCode As String = VS.MCSaveCleaningCosts(General.Username, General.Password, General.UserID, dsCleaningCosts.GetChanges)
                If sCode = "" Then
                    dsCleaningCosts.AcceptChanges()
                Else
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error saving MC Settings (Cleaning Costs): " & sCode, "Error saving MC Settings Cleaning Costs", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                Status("")
                Me.Cursor = Cursors.Default
            End If

            If dsBookingRequirements.HasChanges Then
                Status("Saving Booking Requirements")
                Me.Cursor = Cursors.WaitCursor
                Dim sCode As String = VS.SaveBookingRequirements(General.Username, General.Password, General.UserID, dsBookingRequirements.GetChanges)
                If sCode = "" Then
                    dsBookingRequirements.AcceptChanges()
                Else
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error saving MC Settings (Booking Requirements): " & sCode, "Error saving MC Settings Booking Requirements", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                Status("")
                Me.Cursor = Cursors.Default
            End If

            ' The remaining groups do their own checks and error handling. SaveBookingCategories
            ' rethrows exceptions, so an exception there skips the property, telephone and AOA
            ' saves and propagates out of this method.
            SaveBookingCategories()

            SaveQuickPropertyDetails()

            SaveTwilioSettings()

            SaveAOACategories()

            Me.Cursor = Cursors.Default
        End If
    End Sub

#End Region


    ''' <summary>
    ''' New escrow category rows are stamped with the current user's ID in MCUserID, which is what
    ''' lets ValidateRow accept them.
    ''' </summary>
    Private Sub GridViewEscrowCategories_InitNewRow(ByVal sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridViewEscrowCategories.InitNewRow
        Dim View As GridView = sender
        View.SetRowCellValue(e.RowHandle, View.Columns("MCUserID"), General.UserID)
    End Sub

    Private Sub GridViewEscrowCategories_ValidateRow(ByVal sender As System.Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewEscrowCategories.ValidateRow
        ' A row whose MCUserID is 0 cannot be committed, so only rows carrying a user ID, such as
        ' those created through InitNewRow, pass validation.
        If GridViewEscrowCategories.GetFocusedRowCellValue("MCUserID") = 0 Then
            e.ErrorText = "You can only edit categories that you have added."
            e.Valid = False
        End If
    End Sub

    Private Sub btnDeleteCleanFee_Click(ByVal sender As System.Object, e As System.EventArgs) Handles btnDeleteCleanFee.Click
        ' Position is -1 when the list is empty, so nothing is removed unless there is a current
        ' row.
        If BSCleaningCosts.Position >= 0 Then
            BSCleaningCosts.RemoveCurrent()
        End If
    End Sub

    ''' <summary>
    ''' Selecting a tab reloads its group, which replaces that group's DataSet and drops any edits
    ''' there that have not been saved. The first three tabs are matched by Name and the later ones
    ''' by reference.
    ''' </summary>
    Private Sub tbMCSettings_SelectedPageChanged(ByVal sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tbMCSettings.SelectedPageChanged
        If e.Page.Name = "tabBookingRequirements" Then
            GetBookingRequirements()
        End If
        If e.Page.Name = "tabBookingCategories" Then
            GetBookingCategories()
        End If
        If e.Page.Name = "tabProperties" Then
            GetPropertyDetails()
        End If
        If e.Page Is tbTelephone Then
            GetTwilioSettings()
        End If
        If e.Page Is tbAOACategories Then
            GetAOACategories()
        End If
        If e.Page Is tabCleaningFees Then

        End If
    End Sub

#Region "AOA Categories"
    Public Sub GetAOACategories()
        ' When AOA is not enabled, dsAOACategories and its binding source are left as they were.
        If Not eUser.AOAEnabed Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            dsAOACategories = VS.GetAOACategories(General.Username, General.Password, General.UserID)
            BSAOACategories.DataSource = dsAOACategories.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting AOA Categories: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Public Sub SaveAOACategories()
        ' Skipped in demo mode or when AOA is off, matching the guard in GetAOACategories.
        If DemoMode Or eUser.AOAEnabed = False Then Exit Sub
        Try
            ' EndEdit on the BindingSource commits a grid cell still being edited, so HasChanges
            ' includes it.
            BSAOACategories.EndEdit()

            If dsAOACategories.HasChanges Then
                Me.Cursor = Cursors.WaitCursor
                Dim sCode As String = VS.SaveAOACategories(General.Username, General.Password, General.UserID, dsAOACategories.GetChanges)
                Me.Cursor = Cursors.Default
                If sCode <> "" Then
                    MsgBoxDX("Error saving AOA Categories: " & sCode, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    dsAOACategories.AcceptChanges()
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error saving AOA Categories: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Telephone"
    Public Sub GetTwilioSettings()
        Try
            Me.Cursor = Cursors.WaitCursor
            dsTwilioSettings = VS.GetTwilioSettings(General.Username, General.Password, General.UserID)
            ' The DataSource is replaced before BindTwilioSettings runs. Because the checkboxes
            ' are bound to BSTwilioSettings rather than to the table, a later reload only swaps
            ' the DataSource, and the existing bindings follow the new rows.
            BSTwilioSettings.DataSource = dsTwilioSettings.Tables(0)
            BindTwilioSettings()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Public Sub BindTwilioSettings()
        ' Bindings are added only once per panel instance: adding the same one twice would throw.
        Static Dim bTwilioSettingsBound As Boolean = False

        If Not bTwilioSettingsBound Then
            ckCleanerMustCallFromVilla.DataBindings.Add("EditValue", BSTwilioSettings, "CleanerMustCallFromVilla")
            ckWOMustCallFromVilla.DataBindings.Add("EditValue", BSTwilioSettings, "WOMustCallFromVilla")

            bTwilioSettingsBound = True
        End If


    End Sub

    ''' <summary>
    ''' This method has no DemoMode or user check of its own; in this file it is reached from
    ''' SaveMCSettings only after those checks pass.
    ''' </summary>
    Public Sub SaveTwilioSettings()
        BSTwilioSettings.EndEdit()
        If dsTwilioSettings.HasChanges Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim sCode As String = VS.SaveTwilioSettings(General.Username, General.Password, General.UserID, dsTwilioSettings.GetChanges)
                If sCode = "" Then
                    dsTwilioSettings.AcceptChanges()
                Else
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error saving telephone settings: " & sCode, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

#End Region


    ''' <summary>
    ''' The lookup lists for the property editors are filled before the property rows are bound. All
    ''' the loads share one Try, so a failure in any of them skips the loads after it and leaves
    ''' dsProps unchanged.
    ''' </summary>
    Public Sub GetPropertyDetails()

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim dsComm As DataSet = VS.GetCommunityList(General.Username, General.Password, General.UserID)
            gleCommunity.DataSource = dsComm.Tables(0)

            Dim ds2 As DataSet = VS.GetPropertyClasses()
            glePropertyClass.DataSource = ds2.Tables(0)

            Dim ds3 As DataSet = VS.GetTaxRates(General.UserID, General.UserID)
            gleTaxLocation.DataSource = ds3.Tables(0)

            Dim dsCurrencies As DataSet = VS.GetAllCurrencies(General.Username, General.Password, General.UserID)
            gleCurrency.DataSource = dsCurrencies.Tables(0)

            ' AOA categories are fetched here whether or not AOA is enabled. They go into a
            ' separate DataSet from dsAOACategories, so edits made on the AOA tab appear here only
            ' after this tab reloads.
            Dim ds4 As DataSet = VS.GetAOACategories(General.Username, General.Password, General.UserID)
            gleAOACategory.DataSource = ds4.Tables(0)

            ' dsProps is the only DataSet from this method that is later saved; the others only
            ' feed lookup editors.
            dsProps = VS.GetQuickPropertySetup(General.Username, General.Password, General.UserID)
            BSProperties.DataSource = dsProps.Tables(0)

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error reading properties: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Public Sub SaveQuickPropertyDetails()
        If DemoMode Then Exit Sub

        Try
            ' Ending the BindingSource edit first makes an in-progress cell change count toward
            ' HasChanges.
            BSProperties.EndEdit()
            If dsProps.HasChanges Then
                Me.Cursor = Cursors.WaitCursor

                Status("Saving Property Details")
                Dim sCode As String = VS.SaveQuickPropertySetup(General.Username, General.Password, General.UserID, dsProps.GetChanges)
                If sCode = "" Then
                    dsProps.AcceptChanges()
                    ' On success the status bar keeps a confirmation, unlike the other groups,
                    ' which clear it.
                    Status("Property Details Saved")
                Else
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error saving quick property details: " & sCode, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error saving quick property details: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


#Region "Booking Requirements"
    Public Sub GetBookingRequirements()
        ' This method has no Try, so a service failure propagates to the tab-change handler that
        ' called it. The table is found by its name rather than by index.
        dsBookingRequirements = VS.GetBookingRequirements(General.Username, General.Password, General.UserID)
        BSBookingRequirements.DataSource = dsBookingRequirements.Tables("BookingRequirements")
        ' The grid is pointed at the BindingSource on every load, together with the new table.
        gridBookingRequirements.DataSource = BSBookingRequirements
    End Sub

    Private Sub btnDeleteBookingRequirement_Click(ByVal sender As System.Object, e As System.EventArgs) Handles btnDeleteBookingRequirement.Click
        If BSBookingRequirements.Position > -1 Then
            If MsgBoxDX("Are you sure you would like to delete the selected item?", "Delete Booking Requirement", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Removing the current row marks it deleted in dsBookingRequirements, and
                ' SaveMCSettings sends it on the next save. A row that was added and removed
                ' before any save is simply dropped.
                BSBookingRequirements.RemoveCurrent()
            End If
        End If
    End Sub

    Private Sub GridViewBookingRequirements_ValidateRow(ByVal sender As System.Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewBookingRequirements.ValidateRow
        ' Both checks run. When Item and Code are both empty, the row is invalid and ErrorText
        ' ends up as the Code message, because the second assignment overwrites the first. A
        ' DBNull cell gives an empty string from ToString.
        If GridViewBookingRequirements.GetRowCellValue(e.RowHandle, "Item").ToString = "" Then
            e.ErrorText = "Item must contain a value"
            e.Valid = False
        End If
        If GridViewBookingRequirements.GetRowCellValue(e.RowHandle, "Code").ToString = "" Then
            e.ErrorText = "Code must contain a value"
            e.Valid = False
        End If
    End Sub

    Private Sub GridViewBookingRequirements_ValidatingEditor(ByVal sender As System.Object, e As BaseContainerValidateEditorEventArgs) Handles GridViewBookingRequirements.ValidatingEditor
        ' This check catches a blank value while it is still in the editor. ValidateRow catches
        ' rows whose Item or Code cells were never edited, such as a fresh new row.
        If GridViewBookingRequirements.FocusedColumn.FieldName = "Item" Or GridViewBookingRequirements.FocusedColumn.FieldName = "Code" Then
            ' With late-bound comparison a Nothing value compares equal to an empty string, so a
            ' cleared editor is caught as well.
            If e.Value = String.Empty Or e.Value = "" Then
                e.ErrorText = "You must enter a value"
                e.Valid = False
            End If
        End If
    End Sub

#End Region

#Region "Booking Categories"

    ''' <summary>
    ''' The two loads sit in separate Try blocks, so a failure reading the category list still lets
    ''' the defaults load, and the reverse.
    ''' </summary>
    Public Sub GetBookingCategories()
        Cursor = Cursors.WaitCursor
        Try
            ' This call passes only the user ID, unlike the other fetches, which also send the
            ' username and password.
            dsBookingCategories = VS.GetBookingCategories(General.UserID)
            BSBookingCategories.DataSource = dsBookingCategories.Tables(0)
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error reading booking categories: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        Try
            Cursor = Cursors.WaitCursor
            dsDefaultBookingCategories = VS.GetDefaultBookingCategories(General.Username, General.Password, General.UserID)
            BSDefaultBookingCategories.DataSource = dsDefaultBookingCategories.Tables(0)
            ' The bindings target the new table directly, so they have to be rebuilt after each
            ' fetch.
            BindDefaultBookingCategories()
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error reading default booking categories: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each binding is cleared before it is added, because a second binding on EditValue of the
    ''' same control would throw.
    ''' </summary>
    Public Sub BindDefaultBookingCategories()
        gleDefaultNewOwnerBookingCategory.DataBindings.Clear()
        gleDefaultNewOwnerBookingCategory.DataBindings.Add("EditValue", dsDefaultBookingCategories.Tables(0), "DefaultOwnerBookingCat")
        gleDefaultNewMCBookingCategory.DataBindings.Clear()
        gleDefaultNewMCBookingCategory.DataBindings.Add("EditValue", dsDefaultBookingCategories.Tables(0), "DefaultMCBookingCat")
        gleDefaultNewOnlineBookingCategory.DataBindings.Clear()
        gleDefaultNewOnlineBookingCategory.DataBindings.Add("EditValue", dsDefaultBookingCategories.Tables(0), "DefaultOnlineBookingCat")
        gleDefaultNewTOBookingCategory.DataBindings.Clear()
        gleDefaultNewTOBookingCategory.DataBindings.Add("EditValue", dsDefaultBookingCategories.Tables(0), "DefaultTOBookingCat")
    End Sub

    Public Sub AddBookingCategory()
        If DemoMode = True Then Exit Sub

        ' All settings are saved first because GetBookingCategories replaces the category
        ' DataSets, which would otherwise discard unsaved edits.
        frmCylavio.SaveAllSettings()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The server creates the category and returns its ID; any value of 0 or less is
            ' treated as failure. For example, a return of 57 reloads the list and then moves the
            ' current position to the row whose ID is 57.
            Dim ID As Integer = VS.AddBookingCategory(General.Username, General.Password, General.UserID)
            If ID > 0 Then
                GetBookingCategories()
                GotoBookingCategory(ID)
            Else
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error adding new Category", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error reading booking categories: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub DeleteBookingCategory()
        If DemoMode = True Then Exit Sub

        ' The pending grid edit is committed and everything is saved before deleting, since the
        ' reload after a successful delete replaces the category DataSets.
        BSBookingCategories.EndEdit()
        frmCylavio.SaveAllSettings()
        If BSBookingCategories.Position >= 0 Then
            Dim c = BSBookingCategories.Current
            Dim ID As Integer = c("ID")
            ' The category is refused if it is the current default for owner, MC or tour operator
            ' bookings, read from the bound default editors.
            If gleDefaultNewOwnerBookingCategory.EditValue = ID Or gleDefaultNewMCBookingCategory.EditValue = ID Or gleDefaultNewTOBookingCategory.EditValue = ID Then
                MsgBoxDX("Can not delete this booking category because this is set as the default category for Owner Bookings, MC Bookings or Tour Operator Bookings below.", "Can not delete booking category", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If MsgBoxDX("Are you sure you want to delete the selected booking category?", "Delete category?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
                Me.Cursor = Cursors.WaitCursor
                Try
                    ' The delete goes straight to the server rather than through the DataSet. On
                    ' any error text the fixed message below is shown instead of the returned
                    ' text.
                    Dim sError = VS.DeleteBookingCategory(General.Username, General.Password, General.UserID, ID)
                    If sError = "" Then
                        GetBookingCategories()
                    Else
                        Me.Cursor = Cursors.Default
                        MsgBoxDX("Can not delete selected category." & vbCrLf & vbCrLf & "You can not delete a category that has past or future bookings assigned to it.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error deleting Category: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Public Sub SaveBookingCategories()
        If DemoMode = True Then Exit Sub

        BSBookingCategories.EndEdit()
        ' Failures reported by the service are shown as a message, while exceptions are wrapped
        ' and rethrown to the caller rather than shown here.
        If dsBookingCategories.HasChanges Then
            Me.Cursor = Cursors.WaitCursor
            Try
                Status("Saving Booking Categories")
                Dim sError As String = VS.SaveBookingCategories(General.Username, General.Password, General.UserID, dsBookingCategories.GetChanges)
                Me.Cursor = Cursors.Default
                If sError = "" Then
                    Status("")
                    dsBookingCategories.AcceptChanges()
                Else
                    MsgBoxDX("Error saving booking categories: " & sError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ' Rethrowing here also skips the default-category save below.
                Throw New Exception("Error saving booking categories: " & ex.Message)
            End Try
        End If


        ' The default categories are saved separately from the category list, with the same
        ' success and error handling.
        BSDefaultBookingCategories.EndEdit()
        If dsDefaultBookingCategories.HasChanges Then
            Me.Cursor = Cursors.WaitCursor
            Try
                Status("Saving Default Booking Categories")
                Dim sError As String = VS.SaveDefaultBookingCategories(General.Username, General.Password, General.UserID, dsDefaultBookingCategories.GetChanges)
                Me.Cursor = Cursors.Default
                If sError = "" Then
                    Status("")
                    dsDefaultBookingCategories.AcceptChanges()
                Else
                    MsgBoxDX("Error saving default booking categories: " & sError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Throw New Exception("Error saving default booking categories: " & ex.Message)
            End Try
        End If
    End Sub

    Public Sub GotoBookingCategory(ByVal RowID As Integer)
        ' Find searches the ID column of the bound list and returns the index used as the new
        ' position.
        BSBookingCategories.Position = BSBookingCategories.Find("ID", RowID)
    End Sub

    Private Sub btnDeleteBookingCategory_Click(ByVal sender As System.Object, e As System.EventArgs) Handles btnDeleteBookingCategory.Click
        DeleteBookingCategory()
    End Sub
#End Region

End Class
