' Settings panel for booking categories, property-grid band visibility, logo upload, the
' cleaning-charge mode and areas-of-access (AOA) categories. Rows whose key is 0 (MCUserID for
' booking categories, ID for AOA categories) are treated as built-in: the ShowingEditor,
' ValidatingEditor and PositionChanged handlers stop them being edited and keep their delete
' buttons disabled. A logo goes from the file dialog through a size check, then ProcessImage
' resizes it into a temporary file, uploads it and deletes the temporary copy. AOA add and delete
' first call SaveAOACategories so pending grid edits are kept, then call the service and reload
' the list with GetAOACategories.
Partial Public Class PanelGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Booking Categories"

    Private Sub btnAddBookingCategory_Click(sender As Object, e As EventArgs) Handles btnAddBookingCategory.Click
        AddBookingCategory()
    End Sub

    ''' <summary>
    ''' Cancelling here stops the editor from opening, so default categories (MCUserID 0) stay
    ''' read-only in the grid.
    ''' </summary>
    Private Sub GridViewBookingCategories_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridViewBookingCategories.ShowingEditor
        Dim Current = BSBookingCategories.Current
        If Current("MCUserID") = 0 Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' A second guard on the same rule: if an editor still opens on a default category, its value
    ''' is rejected with this message.
    ''' </summary>
    Private Sub GridViewBookingCategories_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridViewBookingCategories.ValidatingEditor
        Dim Current = BSBookingCategories.Current
        If Current("MCUserID") = 0 Then
            e.Valid = False
            e.ErrorText = "Can not edit this setting because this is a default category."
        End If
    End Sub

    ''' <summary>
    ''' Position is below 0 when the list is empty; the button then keeps its previous state.
    ''' </summary>
    Private Sub BSBookingCategories_PositionChanged(sender As Object, e As EventArgs) Handles BSBookingCategories.PositionChanged
        If BSBookingCategories.Position < 0 Then Exit Sub
        Dim Current = BSBookingCategories.Current
        If Current("MCUserID") = 0 Then
            btnDeleteBookingCategory.Enabled = False
        Else
            btnDeleteBookingCategory.Enabled = True
        End If
    End Sub

#End Region

#Region "Property Setup"

    ''' <summary>
    ''' One handler serves all six checkboxes, so any toggle refreshes every band at once.
    ''' </summary>
    Private Sub ckShowGeneral_CheckedChanged(sender As Object, e As EventArgs) Handles ckShowGeneral.CheckedChanged, ckShowFinancial.CheckedChanged, ckShowLocation.CheckedChanged, ckShowCleaning.CheckedChanged, ckShowWebsite.CheckedChanged, ckShowSupersite.CheckedChanged
        UpdateBandVisibility()
    End Sub

    ''' <summary>
    ''' Each band's visibility mirrors its own checkbox, so the method can be called at any time to
    ''' bring the grid in line with the current check states.
    ''' </summary>
    Public Sub UpdateBandVisibility()
        bandSupersites.Visible = ckShowSupersite.Checked

        If ckShowGeneral.Checked = True Then
            bandGeneral.Visible = True
        Else
            bandGeneral.Visible = False
        End If

        If ckShowLocation.Checked = True Then
            bandLocation.Visible = True
        Else
            bandLocation.Visible = False
        End If

        If ckShowWebsite.Checked = True Then
            bandWebsite.Visible = True
        Else
            bandWebsite.Visible = False
        End If

        If ckShowCleaning.Checked = True Then
            bandCleaning.Visible = True
        Else
            bandCleaning.Visible = False
        End If

        If ckShowFinancial.Checked = True Then
            bandFinancial.Visible = True
        Else
            bandFinancial.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Only the display text changes; the bound value stays as it is. Val reads the leading number,
    ''' so "0.00" gives 0 and the cell shows blank, while "25" is drawn normally.
    ''' </summary>
    Private Sub GridViewPropertySetup_CustomDrawCell(ByVal sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewPropertySetup.CustomDrawCell
        If e.Column.Name = "colCleaningFee" Or e.Column.Name = "colMinEscrow" Then
            Dim CellValue As Double = Val(e.CellValue.ToString)
            If CellValue = 0 Then
                e.DisplayText = ""
            End If
        End If
    End Sub

#End Region

#Region "Upload Logo"

    Private Sub btnUploadLogo_Click(sender As Object, e As EventArgs) Handles btnUploadLogo.Click
        ' In demo mode the button does nothing and shows no message.
        If DemoMode = True Then Exit Sub

        Dim dlgResult As DialogResult
        dlgResult = dlgOpenFile.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim LocalFileName As String = dlgOpenFile.FileName.Trim
            If LocalFileName <> "" Then
                If IO.File.Exists(LocalFileName) Then
                    Dim fi As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(LocalFileName)
                    ' The limit is strict: a 150,000-byte file is rejected, while one of 149,999
                    ' bytes is processed.
                    If fi.Length < 150000 Then
                        ProcessImage(LocalFileName)
                    Else
                        MsgBoxDX("Can not upload - max file size is 150k", "Can not upload", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Public so it can be called with a path directly; it repeats the demo-mode check for that
    ''' reason.
    ''' </summary>
    Public Sub ProcessImage(ByVal LocalFileName As String)
        If DemoMode = True Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Try

            ' The resized image is always written to the same logo.jpg in the application data
            ' folder, so each upload overwrites the previous temporary copy.
            Dim tmpFile As String = General.ApplicationDataFolder & "logo.jpg"

            Status("Resizing Image")
            Debug.Print("Resizing: " & LocalFileName)
            ' Success is signalled only by the exact string "OK"; any other text is treated as an
            ' error message and shown to the user.
            Dim Result As String = frmCylavio.ResizeImage(LocalFileName, tmpFile, 0, 125, 90)
            If Result = "OK" Then
                Status("Uploading Logo")
                FileUpload(tmpFile, 10, False, 0)
                Status("Logo Uploaded")
                ' A failure to delete the temporary file is ignored, because the upload has
                ' already finished.
                Try
                    System.IO.File.Delete(tmpFile)
                Catch ex As Exception

                End Try
                Me.Cursor = Cursors.Default
            Else
                Me.Cursor = Cursors.Default
                Status("Error resizing and uploading image")
                MsgBoxDX("ProcessImage: Error resizing image: " & Result, "Error resizing image", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Status("")
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("ProcessImage: There was an error processing the image: " & ex.Message, "Error processing image", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Status("")
        End Try
    End Sub

#End Region

#Region "Maid Central"


    Private Sub tbMCSettings_Click(sender As Object, e As EventArgs) Handles tbMCSettings.Click

    End Sub

#End Region

#Region "Cleaning Charge"

    ''' <summary>
    ''' An edit value of 0 shows the property-size group and any other value shows the hourly-rate
    ''' group, so exactly one of the two is visible.
    ''' </summary>
    Private Sub radCleaningChargeHourly_SelectedIndexChanged(sender As Object, e As EventArgs) Handles radCleaningChargeHourly.SelectedIndexChanged
        If radCleaningChargeHourly.EditValue = 0 Then
            grpHourlyRate.Visible = False
            grpPropertySize.Visible = True
        Else
            grpHourlyRate.Visible = True
            grpPropertySize.Visible = False
        End If
    End Sub

#End Region

#Region "AOA - Areas of access categories"

    ''' <summary>
    ''' Pending edits are saved before the add because GetAOACategories reloads the list and would
    ''' otherwise drop them.
    ''' </summary>
    Private Sub btnAddAOACategory_Click(sender As Object, e As EventArgs) Handles btnAddAOACategory.Click
        Me.Cursor = Cursors.WaitCursor
        SaveAOACategories()
        Dim NewID As Integer = VS.AddAOACategory(Username, Password, UserID, "New AOA Category", 1)
        Me.Cursor = Cursors.Default
        ' A positive ID means the service created the category; the list is then reloaded and the
        ' selection moved to the new row by its ID.
        If NewID > 0 Then
            GetAOACategories()
            BSAOACategories.Position = BSAOACategories.Find("ID", NewID)
        End If
    End Sub

    Private Sub btnDeleteAOACategory_Click(sender As Object, e As EventArgs) Handles btnDeleteAOACategory.Click
        If DemoMode = True Then Exit Sub
        ' Category ID 0 is the built-in category, which cannot be deleted.
        If BSAOACategories.Position < 0 Then Exit Sub
        Dim Current = BSAOACategories.Current
        If Current("ID") = 0 Then Exit Sub
        Dim ConfirmDelete As DialogResult = General.MsgBoxDX("Are you sure you want to delete this category?", "Delete category", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        ' Only Yes deletes; No and Cancel both leave the list unchanged.
        If ConfirmDelete = Windows.Forms.DialogResult.Yes Then
            Try
                SaveAOACategories()
                ' Read after SaveAOACategories so the ID comes from the current row once its edits
                ' are saved.
                Dim ID As Integer = BSAOACategories.Current("ID")
                If ID > 0 Then
                    Me.Cursor = Cursors.WaitCursor
                    Dim Result As String = VS.DeleteAOACategory(Username, Password, UserID, ID)
                    ' An empty result means the delete succeeded. Only then is the list reloaded;
                    ' otherwise it stays as it was and the service's answer is shown.
                    If Result = "" Then
                        GetAOACategories()
                    Else
                        Me.Cursor = Cursors.Default
                        MsgBoxDX("Error deleting AOA Category: " & Result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    Me.Cursor = Cursors.Default
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error deleting AOA Category: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' As with booking categories, the row with ID 0 cannot be edited.
    ''' </summary>
    Private Sub GridViewAOACategories_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridViewAOACategories.ShowingEditor
        If BSAOACategories.Position < 0 Then Exit Sub
        Dim Current = BSAOACategories.Current
        If Current("ID") = 0 Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The delete button is enabled only on rows with a non-zero ID. An empty list leaves it in its
    ''' previous state.
    ''' </summary>
    Private Sub BSAOACategories_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSAOACategories.PositionChanged
        If BSAOACategories.Position < 0 Then Exit Sub
        Dim Current = BSAOACategories.Current
        If Current("ID") = 0 Then
            btnDeleteAOACategory.Enabled = False
        Else
            btnDeleteAOACategory.Enabled = True
        End If
    End Sub

#End Region

End Class
