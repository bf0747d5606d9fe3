''' <summary>
''' A panel for editing a property's HTML descriptions, which are grouped into description sets
''' chosen in gleDescriptionSet. Changing the set runs GetDescriptions, which fills tvDescriptions
''' with one node per description and keeps the ID in each node's Tag. Selecting a node then loads
''' that description's HTML into NewHTMLEditor. Editor changes set IsHTMLTextDirty and are saved
''' before the selection moves, on editor validation, and before reordering, adding or importing.
''' Renames and moves set IsDescriptionSortDirty, and the whole title list is then saved in tree
''' order, with the node at index 0 kept in place as the Overview.
''' </summary>
Public Class PanelDescriptions
    ''' <summary>
    ''' Set by NewHTMLEditor_HTMLChanged and cleared after each successful load or save.
    ''' SaveDescription does nothing while it is False, so every save path depends on this flag
    ''' being kept accurate.
    ''' </summary>
    Public IsHTMLTextDirty As Boolean = False
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        pnlMain.Dock = DockStyle.Fill

        ' Hide the new set button if user is not MC group
        If Not eUser.MC Then
            btnNewSet.Visible = False
        End If
    End Sub
    Public Sub LoadDescription()
        If tvDescriptions.Nodes.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor
            Dim sHTML As String
            ' Tag holds the ID as a string (see GetDescriptions), and assigning it to an Integer
            ' converts it back.
            Dim DescriptionID As Integer = tvDescriptions.SelectedNode.Tag
            sHTML = VS.GetDescription(PropertyID, Username, Password, DescriptionID)
            ' Reverses the token escaping on the returned text: "/[" and "/]" become angle
            ' brackets, "/#" a double quote and "/SQ" an apostrophe. For example "/[p/]" becomes
            ' "<p>".
            sHTML = sHTML.Replace("/[", "<").Replace("/]", ">").Replace("/#", Chr(34)).Replace("/SQ", "'")
            NewHTMLEditor.HtmlEditor.BodyHtml = sHTML
            ' Cleared after BodyHtml is assigned, so that any HTMLChanged raised by the load
            ' itself does not leave freshly loaded text marked as edited.
            IsHTMLTextDirty = False
            Me.Cursor = Cursors.Default
        Else
            ' With no nodes there is nothing selected to read an ID from, so the editor is just
            ' emptied.
            NewHTMLEditor.HtmlEditor.BodyHtml = ""
        End If
    End Sub
    Public Sub SaveDescription(Description As String)
        ' Records how far the save got, so the rethrown exception shows the last step reached.
        Dim phase As String = "start"

        If tvDescriptions.SelectedNode Is Nothing Then
            Exit Sub
        End If

        Try
            If DemoMode Then Exit Sub
            ' Returns without saving unless the editor text changed since the last load or save.
            If IsHTMLTextDirty = False Then Exit Sub
            phase = "before if tv"
            ' LoadingDescriptions is checked here so no save runs while descriptions are being
            ' loaded.
            If tvDescriptions.Nodes.Count > 0 And LoadingDescriptions = False Then
                Status("Saving Property Descriptions")
                Me.Cursor = Cursors.WaitCursor
                Dim sHTML As String = Description
                ' Sends an empty string rather than Nothing when the editor has no body.
                If sHTML Is Nothing Then sHTML = ""
                phase = "before vs.savedescription"
                ' Saves against the currently selected node. The callers run before the selection
                ' changes, such as BeforeSelect and the move buttons, so the text lands on the
                ' description it was typed into.
                Dim RetText As String = VS.SaveDescription(PropertyID, Username, Password, tvDescriptions.SelectedNode.Tag, sHTML, OwnerUserID)
                phase = "after vs.savedescription"
                Me.Cursor = Cursors.Default
                ' An empty return string means success. Any other text is the error. On failure
                ' the dirty flag stays set, so the next trigger retries the save.
                If RetText <> "" Then
                    MsgBox("Error saving description:" & vbCrLf & vbCrLf & RetText)
                Else
                    IsHTMLTextDirty = False
                End If
                Status("")
            End If


        Catch ex As Exception
            ' Wraps the error with the phase and rethrows it. Callers such as
            ' tvDescriptions_BeforeSelect catch it and show it, and others pass it further up.
            Throw New Exception("SaveDescription " & ex.Message & vbCrLf & phase)
        End Try

    End Sub
    ''' <summary>
    ''' Sends every node's ID and title, in current tree order, as one table, so the server receives
    ''' the complete order rather than only the moved item.
    ''' </summary>
    Public Sub SavePropertyDescriptionsSortOrder()
        If DemoMode Then Exit Sub
        If IsDescriptionSortDirty Then
            Me.Cursor = Cursors.WaitCursor
            Dim dtD As New DataTable("Descriptions")
            dtD.Columns.Add("ID", Type.GetType("System.Int32"))
            dtD.Columns.Add("Title", Type.GetType("System.String"))
            For Each nTVN As TreeNode In tvDescriptions.Nodes
                Dim nID As Integer = nTVN.Tag
                Dim nTitle As String = nTVN.Text
                Dim newrow As DataRow = dtD.NewRow
                newrow("ID") = nID
                ' Titles are cut to 30 characters, the same limit the label edit and the new-title
                ' prompt enforce. A 35-character title is stored as its first 30.
                newrow("Title") = Microsoft.VisualBasic.Left(nTitle, 30)
                dtD.Rows.Add(newrow)
            Next
            Dim ds As New DataSet
            ds.Tables.Add(dtD)
            Dim RetText As String = VS.SaveDescriptions(PropertyID, Username, Password, ds, OwnerUserID)
            Me.Cursor = Cursors.Default
            If RetText <> "" Then
                MsgBox("Error saving description order:" & vbCrLf & vbCrLf & RetText)
            Else
                ' The sort flag is cleared only on success, so a failed save is retried by the
                ' next SaveDescriptions or AddNewDescription.
                IsDescriptionSortDirty = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves pending HTML first and then the order, and is called before an import so no edits are
    ''' lost when the list is reloaded.
    ''' </summary>
    Public Sub SaveDescriptions()
        If DemoMode Then Exit Sub
        If IsHTMLTextDirty Then
            SaveDescription(NewHTMLEditor.HtmlEditor.BodyHtml)
        End If
        SavePropertyDescriptionsSortOrder()
    End Sub
    Public Sub ShowHideImportButton()
        ' A Static local keeps its value across calls for this instance. The button's visibility
        ' is therefore decided on the first GetDescriptions only, and later calls skip the check.
        Static IsDone As Boolean = True
        If IsDone = True Then
            If eUser.IsCylavioAdmin Then
                btnImportDescriptions.Visible = True
            Else
                btnImportDescriptions.Visible = False
            End If
            IsDone = False
        End If
    End Sub
    Public Sub GetDescriptions()
        ShowHideImportButton()
        Try
            ' -1 is the "no set selected" value, as also used by ClearSetID and
            ' GetDescriptionSets.
            Dim nSet As Integer = gleDescriptionSet.EditValue
            If nSet = -1 Then
                ' With no set, the tree is emptied and the editor disabled. Both dirty flags are
                ' cleared so nothing is saved against a set that is no longer shown.
                tvDescriptions.Nodes.Clear()
                NewHTMLEditor.HtmlEditor.Content.SetBodyText("")
                NewHTMLEditor.HtmlEditor.Enabled = False
                IsHTMLTextDirty = False
                IsDescriptionSortDirty = False
            Else
                frmCylavio.Cursor = Cursors.WaitCursor
                Dim ds As DataSet = VS.GetDescriptions(PropertyID, Username, Password, UserID, nSet)
                Dim did As Integer
                Dim ntitle As String
                ' The tree is rebuilt from scratch on every call, so any unsaved order or text
                ' must be saved by the caller beforehand.
                tvDescriptions.Nodes.Clear()
                Dim iC As Integer = 0
                For Each dr As DataRow In ds.Tables(0).Rows
                    did = dr("ID")
                    ' Only the "/SQ" token is restored in titles. The other tokens are handled for
                    ' the HTML body in LoadDescription.
                    ntitle = dr("title").ToString.Trim.Replace("/SQ", "'")
                    ' The node key and the Tag both carry the description ID. iC tracks the index
                    ' of the node just added, so the Tag is set on that node.
                    tvDescriptions.Nodes.Add(CStr(did), ntitle)
                    tvDescriptions.Nodes.Item(iC).Tag = did.ToString
                    iC = iC + 1
                Next
                If tvDescriptions.Nodes.Count > 0 Then
                    ' Selecting the first node raises AfterSelect, which loads its HTML. The first
                    ' row returned is therefore what the panel opens on.
                    tvDescriptions.SelectedNode = tvDescriptions.Nodes(0)
                    NewHTMLEditor.HtmlEditor.Enabled = True
                Else
                    NewHTMLEditor.HtmlEditor.Content.SetBodyText("")
                    NewHTMLEditor.HtmlEditor.Enabled = False
                End If
                ' Set after the reload so the rebuilt list starts with no pending HTML edit.
                IsHTMLTextDirty = False
                frmCylavio.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            frmCylavio.Cursor = Cursors.Default
            Me.Cursor = Cursors.Default
            ' Any failure, including a set that returns no table, is reported here and both
            ' cursors are reset so the wait cursor is not left showing.
            MsgBoxDX("GetDescriptions: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Public Sub DeleteDescription()
        If DemoMode Then Exit Sub
        Dim nSet As Integer = gleDescriptionSet.EditValue
        ' Without a chosen set there is no list to delete from.
        If nSet = -1 Then Exit Sub
        Dim phase As String = "start"
        Try
            ' Index 0 is the Overview. It may not be deleted, just as it may not be renamed or
            ' moved.
            If tvDescriptions.SelectedNode.Index = 0 Then
                XtraMessageBox.Show("You can not delete the Overview", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            phase = "1"
            If tvDescriptions.Nodes.Count > 0 Then
                Select Case MsgBox("Are you sure you want to delete """ & tvDescriptions.SelectedNode.Text & """?", MsgBoxStyle.YesNo, "Warning")
                    Case MsgBoxResult.Yes
                        phase = 2
                        Me.Cursor = Cursors.WaitCursor
                        Dim DescriptionID As Integer = tvDescriptions.SelectedNode.Tag
                        phase = "call WS function"
                        Dim ret As String = VS.DeleteDescription(PropertyID, Username, Password, DescriptionID, OwnerUserID, nSet)
                        ' A server error is shown, but the list is still reloaded below, so the
                        ' tree always reflects the server state afterwards.
                        If ret <> "" Then
                            MsgBoxDX("Error Deleting Description: " & ret, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        phase = "get descriptions"
                        ' Reloading selects node 0 when any nodes remain, which loads that node's
                        ' HTML through AfterSelect.
                        GetDescriptions()
                        phase = "after get descriptions"
                        If tvDescriptions.Nodes.Count > 0 Then
                            tvDescriptions.SelectedNode = tvDescriptions.Nodes(0)
                        Else
                            phase = "set body text"
                            NewHTMLEditor.HtmlEditor.Content.SetBodyText("")
                            NewHTMLEditor.HtmlEditor.Enabled = False
                        End If
                        phase = "end"
                        Me.Cursor = Cursors.Default
                End Select
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Phase: " & phase & vbCrLf & vbCrLf & "Error Deleting Description: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub tvDescriptions_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tvDescriptions.AfterLabelEdit
        Try
            ' Any completed label edit marks the title list for saving, because titles are sent
            ' together with the order in SavePropertyDescriptionsSortOrder.
            IsDescriptionSortDirty = True
            ' e.Label is Nothing when the edit ended without a change. A longer label is cancelled
            ' and replaced with its first 30 characters. Setting Text directly is how the
            ' shortened value is kept, since cancelling alone would restore the old title.
            If e.Label IsNot Nothing AndAlso e.Label.Length > 30 Then
                e.CancelEdit = True
                e.Node.Text = Microsoft.VisualBasic.Left(e.Label, 30)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error in tvDescriptions_AfterLabelEdit: " & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tvDescriptions_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvDescriptions.AfterSelect
        Try
            ' The move buttons set SortingDescriptions while removing and reinserting a node, so
            ' the reselection they cause does not reload HTML from the server.
            If SortingDescriptions = False Then
                LoadDescription()
                IsHTMLTextDirty = False
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error in tvDescriptions_AfterSelect: " & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tvDescriptions_BeforeLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tvDescriptions.BeforeLabelEdit
        Try
            ' Renaming the Overview at index 0 is blocked before the edit box opens.
            If tvDescriptions.SelectedNode.Index = 0 Then
                XtraMessageBox.Show("You can not rename this label", "Can not rename Overview", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.CancelEdit = True
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error in tvDescriptions_BeforeLabelEdit: " & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tvDescriptions_BeforeSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvDescriptions.BeforeSelect
        Try
            ' During BeforeSelect the old node is still SelectedNode, so pending text is saved to
            ' the description it belongs to before the new one loads.
            If IsHTMLTextDirty Then
                SaveDescription(NewHTMLEditor.HtmlEditor.BodyHtml)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error in tvDescriptions_BeforeSelect: " & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Public Sub AddNewDescription()
        If DemoMode Then Exit Sub
        Dim nSet As Integer = gleDescriptionSet.EditValue
        ' Negative means no set is selected, and nothing is added.
        If nSet < 0 Then Exit Sub
        Dim nT As Integer = tvDescriptions.Nodes.Count
        ' A set holds at most 20 items. With 19 the prompt opens, and with 20 the limit message is
        ' shown instead.
        If nT < 20 Then
            If nT > 0 Then
                ' Pending text is saved before the prompt, because the tree is reloaded after the
                ' add and unsaved edits would otherwise be lost.
                If IsHTMLTextDirty = True Then
                    SaveDescription(NewHTMLEditor.HtmlEditor.BodyHtml)
                End If
            End If

            Dim NewDesc As String = InputBox("Enter Title for new description", "New Description", "")
            ' InputBox returns an empty string on Cancel, so cancelling or leaving the title blank
            ' adds nothing.
            If NewDesc <> "" Then
                If NewDesc.Length > 30 Then
                    NewDesc = Microsoft.VisualBasic.Left(NewDesc, 30)
                End If
                Me.Cursor = Cursors.WaitCursor
                ' Any unsaved order or titles are written first, because GetDescriptions below
                ' rebuilds the tree from the server.
                If IsDescriptionSortDirty Then
                    SavePropertyDescriptionsSortOrder()
                End If
                Dim nid As Integer = VS.AddDescription(PropertyID, Username, Password, NewDesc, OwnerUserID, nSet)
                ' A positive ID means the add succeeded. Zero or negative is treated as an error.
                If nid > 0 Then
                    GetDescriptions()
                    If tvDescriptions.Nodes.Count > 0 Then
                        NewHTMLEditor.HtmlEditor.Enabled = True
                        ' After the reload the last node is selected, which loads its HTML through
                        ' AfterSelect.
                        tvDescriptions.SelectedNode = tvDescriptions.Nodes.Item(tvDescriptions.Nodes.Count - 1)
                    End If
                Else
                    MsgBox("Error adding description")
                End If
                Me.Cursor = Cursors.Default
            End If
        Else
            MsgBox("You can have a maximum of 20 description items. Either delete an item or modify an existing item", vbInformation, "Maximum Description Items")
        End If

    End Sub
    Private Sub btnMoveDescriptionUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDescriptionUp.Click
        If tvDescriptions.Nodes.Count > 1 Then
            ' The text is saved before the node moves so it stays with its own description.
            If IsHTMLTextDirty = True Then
                SaveDescription(NewHTMLEditor.HtmlEditor.BodyHtml)
            End If
            Dim TN As TreeNode
            Dim nPos As Integer
            Dim NodeCount As Integer
            TN = tvDescriptions.SelectedNode
            nPos = tvDescriptions.SelectedNode.Index
            NodeCount = tvDescriptions.Nodes.Count - 1
            ' Only items at index 2 or higher move up, so nothing can take the Overview's place at
            ' index 0. With nPos = 2 the node is reinserted at 1.
            If nPos > 1 Then
                ' Removing and reinserting changes the selection, so AfterSelect is told to skip
                ' its reload while this happens.
                SortingDescriptions = True
                TN.Remove()
                tvDescriptions.Nodes.Insert(nPos - 1, TN)
                tvDescriptions.SelectedNode = tvDescriptions.Nodes.Item(nPos - 1)
                SortingDescriptions = False
                IsDescriptionSortDirty = True
            End If
            ' Focus returns to the tree so the moved node shows as selected and the button can be
            ' pressed again.
            tvDescriptions.Focus()
        End If
    End Sub
    Private Sub btnMoveDescriptionDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDescriptionDown.Click
        If tvDescriptions.SelectedNode Is Nothing Then Exit Sub
        ' The Overview stays at index 0 and cannot be moved down.
        If tvDescriptions.SelectedNode.Index = 0 Then
            XtraMessageBox.Show("You can not move Overview. It must remain at the top of the list.", "Can not move Overview", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If tvDescriptions.Nodes.Count > 0 Then
            If IsHTMLTextDirty = True Then
                SaveDescription(NewHTMLEditor.HtmlEditor.BodyHtml)
            End If
            Dim TN As TreeNode
            Dim nPos As Integer
            Dim NodeCount As Integer
            TN = tvDescriptions.SelectedNode
            nPos = tvDescriptions.SelectedNode.Index
            NodeCount = tvDescriptions.Nodes.Count
            ' The last node cannot move further down. With 5 nodes, only index 4 is refused.
            If nPos < NodeCount - 1 Then
                SortingDescriptions = True
                TN.Remove()
                tvDescriptions.Nodes.Insert(nPos + 1, TN)
                ' The node is reinserted one place lower and reselected, with AfterSelect
                ' suppressed as in the move-up handler.
                tvDescriptions.SelectedNode = tvDescriptions.Nodes.Item(nPos + 1)
                SortingDescriptions = False
                IsDescriptionSortDirty = True
            End If
            tvDescriptions.Focus()
        End If
    End Sub
    Private Sub btnAddNewDescription(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDescription.Click
        AddNewDescription()
    End Sub
    Private Sub btnDelDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelDescription.Click
        DeleteDescription()
    End Sub

    Private Sub btnCancelImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelImport.Click
        btnImportDescriptions.HideDropDown()
    End Sub

    Private Sub btnImportDesc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportDesc.Click
        btnImportDescriptions.HideDropDown()
        Dim propRef As Integer
        ' Val returns 0 for text that is not numeric, so only a positive number reaches the
        ' import.
        propRef = CInt(Val(txtImportPropertyRef.Text))
        If propRef > 0 Then
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Pending HTML and order are saved first because the import is followed by a full
                ' reload of sets and descriptions.
                SaveDescriptions()
                Dim Ret As String = VS.ImportDescriptions(Username, Password, UserID, propRef, PropertyID, True, True, ckCreateNewSet.Checked, ckAdminOnly.Checked)
                If Ret = "" Then
                    ' The sets are reloaded because the import may create a new set when
                    ' ckCreateNewSet is checked.
                    GetDescriptionSets(False, False)
                    GetDescriptions()
                    Status("Descriptions Imported")
                Else
                    MsgBoxDX("Error Importing: " & Ret, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error Importing: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Status("Error Importing")
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub


    Private Sub NewHTMLEditor_HTMLChanged() Handles NewHTMLEditor.HTMLChanged
        ' Raised for every editor change. This is the only place the HTML dirty flag is set to
        ' True.
        IsHTMLTextDirty = True
    End Sub
    Private Sub NewHTMLEditor_ValidateHTMLControl() Handles NewHTMLEditor.ValidateHTMLControl
        If IsHTMLTextDirty Then
            ' Validation of the editor control is another save point, so text is written when
            ' focus leaves the editor.
            SaveDescription(NewHTMLEditor.HtmlEditor.BodyHtml)
        End If
    End Sub
    Public Sub ClearSetID()
        ' Clear the Description Set if it set to something other than <Select Description Set>
        If gleDescriptionSet.EditValue <> -1 Then
            ' Assigning -1 raises EditValueChanged, which runs GetDescriptions and clears the tree
            ' and editor.
            gleDescriptionSet.EditValue = -1
        End If
    End Sub
    Public Sub GetDescriptionSets(SetToDefault As Boolean, ClearSelected As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ds As DataSet = VS.GetDescriptionSetNames(Username, Password, UserID, PropertyID)
            Me.Cursor = Cursors.Default
            ' The set list binds by ID for the value and SetName for the display, which is why -1
            ' can act as a separate "no set" value.
            gleDescriptionSet.Properties.DataSource = ds.Tables(0)
            gleDescriptionSet.Properties.ValueMember = "ID"
            gleDescriptionSet.Properties.DisplayMember = "SetName"
            If ClearSelected = True Then
                ClearSetID()
            End If
            If SetToDefault Then
                Dim Def As Integer = -1
                ' The first row flagged DefaultSet is chosen. If none is flagged, -1 is used and
                ' the panel shows no set.
                For Each dr As DataRow In ds.Tables(0).Rows
                    If CBool(dr("DefaultSet")) Then
                        Def = dr("ID")
                        Exit For
                    End If
                Next
                ' Changing EditValue raises EditValueChanged, which reloads the descriptions for
                ' the chosen set.
                gleDescriptionSet.EditValue = Def
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting description sets: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub popupAddEditDescriptionSet_Popup(sender As Object, e As EventArgs) Handles popupAddEditDescriptionSet.Popup
        ' The submit button's text is the popup's mode flag, set by btnNewSet_Click or
        ' btnEditSet_Click. In Add mode the fields are cleared.
        If btnSubmitAddEditDescriptionSet.Text = "Add" Then
            txtSetName.Text = ""
            txtBulletsTitle.Text = ""
            txtBullet1.Text = ""
            txtBullet2.Text = ""
            txtBullet3.Text = ""
            txtBullet4.Text = ""
            txtBullet5.Text = ""
            txtPageTitle.Text = ""
            txtMetaDescription.Text = ""
            txtMetaKeywords.Text = ""
            ckSetAsDefault.Checked = False
        End If
        ' When editing a set that is already the default, the default box is locked, so the
        ' default flag cannot be removed from here.
        If btnSubmitAddEditDescriptionSet.Text = "Update" And ckSetAsDefault.Checked = True Then
            ckSetAsDefault.Enabled = False
        Else
            ckSetAsDefault.Enabled = True
        End If

    End Sub

    Private Sub btnSubmitAddEditDescriptionSet_Click(sender As Object, e As EventArgs) Handles btnSubmitAddEditDescriptionSet.Click
        If txtSetName.Text.Trim = "" Then
            MsgBoxDX("You must enter a set name", "Invalid set name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The popup closes before the server call, whatever the result.
        popupAddEditDescriptionSet.HidePopup()
        ' Find out if we are adding or updating
        If btnSubmitAddEditDescriptionSet.Text = "Add" Then
            Me.Cursor = Cursors.WaitCursor
            ' The add call takes fewer fields than the update call: the headline and search-grid
            ' overview are not sent.
            Dim Rtn As CylavioWS.ReturnResult = VS.AddNewDescriptionSet(Username, Password, UserID, PropertyID, txtSetName.Text, ckSetAsDefault.Checked, txtBulletsTitle.Text, txtBullet1.Text, txtBullet2.Text, txtBullet3.Text, txtBullet4.Text, txtBullet5.Text, txtPageTitle.Text, txtMetaDescription.Text, txtMetaKeywords.Text, ckShowContactForm.Checked)
            Me.Cursor = Cursors.Default
            If Rtn.ResultText = "" Then
                GetDescriptionSets(False, False)
                ' Selecting the new ID raises EditValueChanged and loads that set's descriptions.
                gleDescriptionSet.EditValue = Rtn.ID
            Else
                MsgBoxDX("Cannot add this set: " & Rtn.ResultText, "Error adding new set", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If
        If btnSubmitAddEditDescriptionSet.Text = "Update" Then
            Me.Cursor = Cursors.WaitCursor
            Dim ReturnText As String
            ' The ID is kept because GetDescriptionSets rebinds the list. It is then assigned
            ' again so the edited set stays selected.
            Dim nID As Integer = CType(gleDescriptionSet.EditValue, Integer)
            ReturnText = VS.UpdateDescriptionSet(Username, Password, UserID, PropertyID, CInt(gleDescriptionSet.EditValue), txtSetName.Text, ckSetAsDefault.Checked, txtBulletsTitle.Text, txtBullet1.Text, txtBullet2.Text, txtBullet3.Text, txtBullet4.Text, txtBullet5.Text, txtSearchGridOverview.Text, txtPageTitle.Text, txtMetaDescription.Text, txtMetaKeywords.Text, ckShowContactForm.Checked, txtHeadline.Text)
            Me.Cursor = Cursors.Default
            If ReturnText = "" Then
                GetDescriptionSets(False, False)
                gleDescriptionSet.EditValue = nID
            Else
                MsgBoxDX("Cannot save changes to this set: " & ReturnText, "Error updating set", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub btnNewSet_Click(sender As Object, e As EventArgs) Handles btnNewSet.Click
        btnSubmitAddEditDescriptionSet.Text = "Add"
    End Sub

    Private Sub btnEditSet_Click(sender As Object, e As EventArgs) Handles btnEditSet.Click
        btnSubmitAddEditDescriptionSet.Text = "Update"
        If gleDescriptionSet.EditValue = -1 Then
            popupAddEditDescriptionSet.HidePopup()
        End If ' must put this in here to avoid error in case where nothing is selected
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The popup fields are filled from a single row. Any other row count closes the popup
            ' and reports an error.
            Dim ds As DataSet = VS.GetDescriptionSet(Username, Password, UserID, PropertyID, CInt(gleDescriptionSet.EditValue))
            Me.Cursor = Cursors.Default
            If ds.Tables(0).Rows.Count = 1 Then
                Dim dr As DataRow = ds.Tables(0).Rows(0)
                txtSetName.Text = dr("Setname")
                txtHeadline.Text = dr("Headline").ToString
                ckSetAsDefault.Checked = dr("DefaultSet")
                txtBulletsTitle.Text = dr("ConfigXMLTitleText")
                txtBullet1.Text = dr("ConfigXMLBullet1")
                txtBullet2.Text = dr("ConfigXMLBullet2")
                txtBullet3.Text = dr("ConfigXMLBullet3")
                txtBullet4.Text = dr("ConfigXMLBullet4")
                txtBullet5.Text = dr("ConfigXMLBullet5")
                txtSearchGridOverview.Text = dr("SearchGridOverview")
                txtPageTitle.Text = dr("PageTitle")
                txtMetaDescription.Text = dr("MetaDescription")
                txtMetaKeywords.Text = dr("MetaKeywords")
                ckShowContactForm.Checked = dr("ShowContactForm")

            Else
                popupAddEditDescriptionSet.HidePopup()
                MsgBoxDX("Error getting description set. Expected 1 row.", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting description set: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub gleDescriptionSet_EditValueChanged(sender As Object, e As EventArgs) Handles gleDescriptionSet.EditValueChanged
        ' Every change of set, including the -1 "no set" value, rebuilds the description tree.
        GetDescriptions()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        ' load in property list

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Opening the reset drop-down loads the template list into BSTemplates, which the
            ' preview link and gleTemplates use.
            Dim ds As DataSet = VS.GetPropertyTemplateList(Username, Password, UserID)
            BSTemplates.DataSource = ds.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting templates: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnCancelReset_Click(sender As Object, e As EventArgs) Handles btnCancelReset.Click
        btnReset.HideDropDown()
    End Sub

    Private Sub lnkDescriptionPreview_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDescriptionPreview.LinkClicked
        ' load url
        BSTemplates.Position = BSTemplates.Find("PropertyID", gleTemplates.EditValue)
        Dim url As String = BSTemplates.Current("URL")
        ' Only http and https addresses are passed to Process.Start, which opens them with the
        ' system's default handler.
        If url IsNot Nothing AndAlso (url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse url.StartsWith("https://", StringComparison.OrdinalIgnoreCase)) Then
            Process.Start(url)
        End If
    End Sub

    Private Sub btnDoReset_Click(sender As Object, e As EventArgs) Handles btnDoReset.Click
        If DemoMode Then Exit Sub
        popupResetDescriptions.HidePopup()
        Dim nSet As Integer = gleDescriptionSet.EditValue
        ' Reset needs a real set, so zero and -1 both exit.
        If nSet <= 0 Then Exit Sub
        If MsgBoxDX("Are you sure you wish to continue?" & vbCrLf & vbCrLf & "By doing so you will replace the content of this description with that of the template you have chosen.", "Are you sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                Me.Cursor = Cursors.WaitCursor
                ' The chosen template's content replaces this set's descriptions. On success the
                ' tree is reloaded to show it.
                Dim rt As String = VS.ResetDescriptions(Username, Password, UserID, CInt(gleTemplates.EditValue), PropertyID, nSet)
                Me.Cursor = Cursors.Default
                If rt = "" Then
                    GetDescriptions()
                    btnReset.HideDropDown()
                Else
                    btnReset.HideDropDown()
                    MsgBoxDX("Error: " & rt, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                btnReset.HideDropDown()
                MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub btnDuplicateForAgent_Click(sender As Object, e As EventArgs) Handles btnDuplicateForAgent.Click
        Dim nSet As Integer = gleDescriptionSet.EditValue
        If nSet <= 0 Then Exit Sub
        If MsgBoxDX("This will copy the selected description set to a new set called 'Agent Description Set'", "Create Agent Description Set", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.OK Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim rt As Integer = VS.CopyDescriptionSetForAgent(Username, Password, UserID, PropertyID, nSet)
                Me.Cursor = Cursors.Default
                ' A positive result is the new set's ID and is selected at once. -1 means an agent
                ' set already exists, and any other value is an error.
                If rt > 0 Then
                    GetDescriptionSets(False, False)
                    gleDescriptionSet.EditValue = rt
                ElseIf rt = -1 Then
                    MsgBoxDX("An agent description already exists", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MsgBoxDX("Error, New ID Row = 0", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub ckCreateNewSet_CheckedChanged(sender As Object, e As EventArgs) Handles ckCreateNewSet.CheckedChanged
        ' The warning is visible exactly when the import is not set to create a new set.
        lblWarning.Visible = Not ckCreateNewSet.Checked
    End Sub

    Private Sub btnPlainTextDescription_Click(sender As Object, e As EventArgs) Handles btnPlainTextDescription.Click
        ' launch form to preview and edit text
        Dim nSet As Integer = gleDescriptionSet.EditValue
        ' Only a negative value is rejected here, so a set value of 0 still opens the form.
        If nSet < 0 Then Exit Sub
        If DemoMode Then Exit Sub

        Dim frm As New frmPlainTextDescription
        frm.DescriptionSetID = nSet
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frm.Dispose()
    End Sub

    Private Sub btnViewProperty_Click(sender As Object, e As EventArgs) Handles btnViewProperty.Click
        Dim nProp As Integer = PropertyID
        Dim nSet As Integer = gleDescriptionSet.EditValue
        ' The preview needs both a property and a set, so non-positive values do nothing.
        If nProp > 0 And nSet > 0 Then
            frmCylavio.ShowPreviewWebsite(nProp, nSet)
        End If
    End Sub
End Class
