' Shows one property's inventory checklist in a DevExpress grid and sends edits, additions and
' deletions back through calls on VS. OwnerMode decides which user ID and flags the load call
' gets, and which columns can be edited. dsInventory holds the state that all the methods share:
' GetInventory replaces it, and SaveInventory sends only its changed rows. The add and delete
' handlers call SaveInventory first, then call GetInventory again after the server call, so
' pending edits are sent before the dataset is replaced.
Imports DevExpress.XtraEditors

Public Class PanelInventories
    ''' <summary>
    ''' Defaults to True. In owner mode the load passes OwnerUserID with the first flag True, and
    ''' the grid is locked down to item names only.
    ''' </summary>
    Public OwnerMode As Boolean = True
    Dim dsInventory As New DataSet

#Region "Methods"
    Public Sub GetInventory()
        ' A hidden panel keeps whatever data it loaded last, so callers must reload after showing
        ' it.
        If Not Me.Visible Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Try
            Status("Loading Inventory")

            If OwnerMode Then
                dsInventory = VS.GetInventory(Username, Password, OwnerUserID, PropertyID, True, False)
            Else
                dsInventory = VS.GetInventory(Username, Password, UserID, PropertyID, False, False)
            End If
            GridViewInventory.ViewCaption = " Inventory Check List - " & frmCylavio.PL.Text
            ' The column settings below look up columns by name, so this table must supply them. A
            ' missing column throws, and the Catch below reports it as a load error.
            BSInventory.DataSource = dsInventory.Tables("Inventory")

            ' In owner mode, only InventoryItem is editable and printing is hidden. The whole
            ' panel is disabled when BookingsOnly is set.
            If OwnerMode Then
                GridViewInventory.Columns("MCPropertyName").Visible = False
                GridViewInventory.Columns("MCPropertyName").OptionsColumn.ReadOnly = True
                GridViewInventory.Columns("MCPropertyName").OptionsColumn.AllowEdit = False
                GridViewInventory.Columns("InventoryItem").OptionsColumn.ReadOnly = False
                GridViewInventory.Columns("InventoryItem").OptionsColumn.AllowEdit = True
                GridViewInventory.Columns("MCComments").OptionsColumn.ReadOnly = True
                GridViewInventory.Columns("MCComments").OptionsColumn.AllowEdit = False
                GridViewInventory.Columns("ItemOK").OptionsColumn.ReadOnly = True
                GridViewInventory.Columns("ItemOK").OptionsColumn.AllowEdit = False
                GridViewInventory.OptionsView.ShowGroupPanel = False
                btnPrint.Visible = False

                If BookingsOnly Then
                    pnlInventory.Enabled = False
                Else
                    pnlInventory.Enabled = True
                End If

            Else
                ' Outside owner mode, the property name shows, comments and ItemOK become
                ' editable, and rows can be grouped.
                GridViewInventory.Columns("MCPropertyName").Visible = True
                GridViewInventory.Columns("MCPropertyName").OptionsColumn.ReadOnly = True
                GridViewInventory.Columns("MCPropertyName").OptionsColumn.AllowEdit = False
                GridViewInventory.Columns("InventoryItem").OptionsColumn.ReadOnly = False
                GridViewInventory.Columns("InventoryItem").OptionsColumn.AllowEdit = True
                GridViewInventory.Columns("MCComments").OptionsColumn.ReadOnly = False
                GridViewInventory.Columns("MCComments").OptionsColumn.AllowEdit = True
                GridViewInventory.Columns("ItemOK").OptionsColumn.ReadOnly = False
                GridViewInventory.Columns("ItemOK").OptionsColumn.AllowEdit = True
                GridViewInventory.OptionsView.ShowGroupPanel = True
                GridViewInventory.OptionsView.ShowGroupedColumns = True
                btnPrint.Visible = True


            End If
            Status("Inventory Loaded")
        Catch ex As Exception
            ' The cursor is also reset after the Try, so it ends at Default on both paths.
            Me.Cursor = Cursors.Default
            Status("Error loading inventory")
            MsgBoxDX("Error getting Inventory: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    Public Sub SaveInventory()
        If DemoMode Then Exit Sub
        ' EndEdit commits a cell still being edited into its DataRow. Without it, HasChanges would
        ' miss the last edit.
        BSInventory.EndEdit()
        Dim sRtn As String

        If dsInventory.HasChanges Then
            Status("Saving Inventory")
            Me.Cursor = Cursors.WaitCursor

            ' An empty return string means success. AcceptChanges then clears the row states so
            ' the same edits are not sent again. On failure the changes stay pending and go out
            ' with the next save.
            sRtn = VS.SaveInventoryItem(Username, Password, UserID, PropertyID, dsInventory.GetChanges, OwnerMode)
            If sRtn = "" Then
                dsInventory.AcceptChanges()
            Else
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving Inventory Changes: " & sRtn, "Error saving", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Status("")
            Me.Cursor = Cursors.Default
        End If

    End Sub

#End Region

#Region "Inventory Management"

    Private Sub btnDeleteItem_Click(sender As Object, e As System.EventArgs) Handles btnDeleteItem.Click
        If DemoMode Then Exit Sub
        ' Position is -1 when the grid has no current row.
        If BSInventory.Position < 0 Then Exit Sub

        ' Saving first matters because the reload after a successful delete replaces dsInventory,
        ' which would drop unsaved edits.
        SaveInventory()

        Dim sItem As String = BSInventory.Current("InventoryItem")
        Dim iID As Integer = BSInventory.Current("ID")
        Dim sRtn As String

        If MsgBoxDX("Are you sure you wish to delete the selected Inventory item:" & vbNewLine & vbNewLine & sItem, _
            "Delete Item", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Me.Cursor = Cursors.WaitCursor
            sRtn = VS.DeleteInventoryItem(Username, Password, UserID, PropertyID, iID)
            If sRtn = "" Then
                ' The list is refreshed from the server rather than removing the row locally.
                GetInventory()
                Status("Inventory item deleted")
            Else
                Me.Cursor = Cursors.Default
                Status("Error loading Inventory")
                MsgBoxDX("Error deleting item: " & sRtn, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub btnAddItem_Click(sender As Object, e As System.EventArgs) Handles btnAddItem.Click
        ' A PropertyID of 0 means no property is selected, so there is nothing to add an item to.
        If IsBookingsOnly() Or DemoMode Or PropertyID = 0 Then Exit Sub
        Dim sItem As String
        Dim iID As Integer

        SaveInventory()

        sItem = InputBox("Enter new Inventory item description:", "New Inventory Item")
        ' InputBox returns an empty string on Cancel or blank input, so nothing is sent.
        If sItem <> "" Then

            Me.Cursor = Cursors.WaitCursor
            Status("Reading Inventory")
            Try
                iID = VS.AddNewInventoryItem(Username, Password, UserID, PropertyID, sItem)
                ' Reloading brings in the new row as the server stored it.
                GetInventory()
                Status("Inventory item added")

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error adding item: " & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As System.EventArgs) Handles btnPrint.Click
        ' The preview reflects the grid's current grouping and column visibility.
        GridInventory.ShowPrintPreview()
    End Sub

#End Region

End Class
