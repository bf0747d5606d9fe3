' Shows contact records as expandable cards in a DevExpress CardView bound through BSContacts, and
' manages their loading, editing, filtering and deletion. GetContacts replaces the dsContact
' DataSet and rebinds the grid and both category lookups. SaveContacts passes only the changed
' rows to VS.SaveContacts and then reloads. Adding a contact saves pending edits first, because
' the reload afterwards would otherwise discard them. The "File As" suggestions built by
' PopulateFileAs in mnuPopup feed both the popup menu and the automatic fill when a name field
' changes. A subcategory lookup is narrowed to the row's category while its editor is open.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Spreadsheet

Public Class panelContacts

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        pnlControls.Dock = DockStyle.Fill
        ' Cards start collapsed, which matches the initial False state of the toggle in
        ' btnCollapseExpand_Click.
        CardView1.CollapseAll()
    End Sub

    ''' <summary>
    ''' Replaced wholesale by GetContacts. Until then it is an empty DataSet, so HasChanges is False
    ''' and SaveContacts does nothing.
    ''' </summary>
    Dim dsContact As New DataSet
    Public Sub SaveContacts()
        If DemoMode Then Exit Sub
        ' Commits the card's pending edit into its DataRow. Without it, an edit still in progress
        ' would be missed by HasChanges and GetChanges.
        Me.BSContacts.EndEdit()

        If dsContact.HasChanges Then
            Status("Saving Contacts")
            Me.Cursor = Cursors.WaitCursor
            ' Only added, modified or deleted rows are sent, as returned by GetChanges.
            Dim bSaved As Boolean = VS.SaveContacts(dsContact.GetChanges(), UserID, Username, Password)
            Status("")
            If bSaved Then
                ' AcceptChanges runs only on success. A failed save leaves the changes pending, so
                ' HasChanges stays True, and btnAddContact_Click relies on that.
                dsContact.AcceptChanges()
                GetContacts()
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Error saving changes", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Public Sub GetContacts()
        Me.Cursor = Cursors.WaitCursor
        dsContact = VS.GetContacts(Username, Password, UserID, 0, False)
        ' Contacts are expected as the first table, and the lookups are found by table name.
        Me.BSContacts.DataSource = dsContact.Tables(0)

        Me.CategoryList.DataSource = dsContact.Tables("contactcategories")
        Me.SubCategoryList.DataSource = dsContact.Tables("ContactSubCategories")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CardView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles CardView1.CellValueChanged

        If e.Column.Name = "colCategory" Then
            Dim category As Integer
            category = e.Value
            Dim rowhandle As Integer = e.RowHandle
            ' Any category change resets Subcategory to 1, so a subcategory from the old category
            ' is not kept.
            CardView1.SetRowCellValue(rowhandle, "Subcategory", 1)
        End If
        If e.Column.Name = "colFirstName" Or e.Column.Name = "colLastName" Or e.Column.Name = "colCompanyName" Then
            Dim strFile As String
            ' The name is built automatically only while FileAs is blank, so a value chosen by the
            ' user is never overwritten.
            strFile = (BSContacts.Current("FileAs")).ToString.Trim
            If strFile = "" Then
                PopulateFileAs()
                Dim strtoinsert As String
                ' The last suggestion is used. For example, with first, last and company all
                ' filled it is "Company (First Last)". With only first and last it is "Last,
                ' First". With only a last name there are no suggestions, FileAs stays blank, and
                ' ValidateRow then flags the row.
                If mnuPopup.Items.Count > 0 Then
                    strtoinsert = mnuPopup.Items(mnuPopup.Items.Count - 1).Text
                Else
                    strtoinsert = ""
                End If
                Dim rowhandle As Integer = e.RowHandle
                CardView1.SetRowCellValue(rowhandle, "FileAs", strtoinsert)
            End If
        End If

    End Sub
    Private Sub WebLink_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles txt75.OpenLink
        Dim url As String = e.EditValue.ToString
        If Not url.ToLower.StartsWith("http://") And Not url.ToLower.StartsWith("https://") Then
            e.EditValue = "http://" & e.EditValue.ToString
        End If

    End Sub

    Private Sub CardView1_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles CardView1.InvalidRowException
        ' Suppresses the grid's default error dialog; the column error set in ValidateRow is what
        ' the user sees, and focus stays on the invalid card.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    Private Sub gridView1_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles CardView1.ShownEditor
        If CardView1.FocusedColumn.FieldName = "Subcategory" Then
            Dim cat As Integer
            Dim category As DataRow
            ' Reads the category of the focused row so the subcategory dropdown lists only
            ' matching ContactCategoryID entries.
            category = (CardView1.GetDataRow(CardView1.FocusedRowHandle))
            cat = category("Category")
            Dim gridView1 As DevExpress.XtraGrid.Views.Card.CardView = sender
            Dim LE As DevExpress.XtraEditors.GridLookUpEdit = gridView1.ActiveEditor
            Dim c As DataTable = LE.Properties.DataSource
            ' The filtered view is kept in the field clone so gridView1_HiddenEditor can dispose
            ' it when the editor closes.
            clone = New DataView(c)
            clone.RowFilter = "[ContactCategoryID] = " & cat
            LE.Properties.DataSource = clone
        End If
        If CardView1.FocusedColumn.FieldName = "FileAs" Then
            PopulateFileAs()
        End If
    End Sub
    ''' <summary>
    ''' Non-Nothing only while a Subcategory editor is open.
    ''' </summary>
    Private clone As DataView = Nothing
    Private Sub gridView1_HiddenEditor(ByVal sender As Object, ByVal e As EventArgs) Handles CardView1.HiddenEditor
        If (Not clone Is Nothing) Then
            clone.Dispose()
            clone = Nothing
        End If
    End Sub

    Private Sub CardView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles CardView1.ValidateRow
        CardView1.ClearColumnErrors()
        Try
            ' FileAs is the one required field. A blank value blocks leaving the row until it is
            ' filled.
            If CardView1.GetRowCellValue(e.RowHandle, "FileAs").ToString = "" Then
                Dim col As DevExpress.XtraGrid.Columns.GridColumn = CardView1.Columns("FileAs")
                CardView1.SetColumnError(col, "You Must complete the 'File As' field.")
                e.Valid = False
            End If
        Catch ex As Exception
            e.Valid = True

        End Try
    End Sub

    Private Sub txtFilterText_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterText.EditValueChanged
        If txtFilterText.Text.Length > 0 Then
            ' Escapes the text for a DataView LIKE expression. A single quote is doubled, and [,
            ' ], * and % are wrapped in brackets so they match literally. For example, "50%"
            ' becomes "50[%]" and "O'Neil" becomes "O''Neil".
            Dim sbFilter As New System.Text.StringBuilder
            For Each ch As Char In Me.txtFilterText.Text
                Select Case ch
                    Case "'"c : sbFilter.Append("''")
                    Case "["c, "]"c, "*"c, "%"c : sbFilter.Append("[").Append(ch).Append("]")
                    Case Else : sbFilter.Append(ch)
                End Select
            Next
            Dim strFilter As String = sbFilter.ToString
            ' The same escaped text is matched anywhere inside any of five name and title columns.
            Me.BSContacts.Filter = "firstname like '%" & strFilter & "%' or lastname like '%" & strFilter & "%' or CompanyName like '%" & strFilter & "%' or FileAs like '%" & strFilter & "%' or JobTitle like '%" & strFilter & "%' "
        Else
            Me.BSContacts.Filter = ""
        End If

    End Sub

    Public Sub AddFileAsRow(ByVal strItem)
        mnuPopup.Items.Add(strItem)
    End Sub

    Public Sub PopulateFileAs()
        Try


            If BSContacts.Position >= 0 Then

                Dim CompanyName As String = BSContacts.Current("CompanyName").ToString.Trim
                Dim FirstName As String = BSContacts.Current("FirstName").ToString.Trim
                Dim LastName As String = BSContacts.Current("LastName").ToString.Trim
                ' Items are rebuilt from the current row on every call, so the suggestions always
                ' reflect the latest name values.
                mnuPopup.Items.Clear()

                ' Each combination of filled and blank name parts adds its own fixed set of
                ' suggestions. A row with only a last name adds none.
                If FirstName <> "" And LastName = "" And CompanyName = "" Then AddFileAsRow(FirstName)
                If FirstName <> "" And LastName <> "" And CompanyName = "" Then
                    AddFileAsRow(FirstName & " " & LastName)
                    AddFileAsRow(LastName & ", " & FirstName)

                End If
                If FirstName = "" And LastName = "" And CompanyName <> "" Then AddFileAsRow(CompanyName)
                If FirstName <> "" And LastName <> "" And CompanyName <> "" Then
                    AddFileAsRow(FirstName & " " & LastName)
                    AddFileAsRow(LastName & ", " & FirstName)
                    AddFileAsRow(CompanyName)
                    AddFileAsRow(LastName & ", " & FirstName & " (" & CompanyName & ")")
                    AddFileAsRow(CompanyName & " (" & FirstName & " " & LastName & ")")
                End If

                If FirstName <> "" And LastName = "" And CompanyName <> "" Then
                    AddFileAsRow(FirstName)
                    AddFileAsRow(FirstName & " (" & CompanyName & ")")
                End If

                If FirstName = "" And LastName <> "" And CompanyName <> "" Then
                    AddFileAsRow(LastName)
                    AddFileAsRow(LastName & " (" & CompanyName & ")")
                End If

            End If
        Catch ex As Exception
            MsgBoxDX("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub txtFileAs_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtFileAs.ButtonClick
        If e.Button.Index = 0 Then
            PopulateFileAs()
            ' The menu opens at the mouse position.
            mnuPopup.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub

    Private Sub mnuPopup_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuPopup.ItemClicked
        ' The menu is opened from the txtFileAs button, so the chosen text goes into that open
        ' editor rather than straight into the data row.
        Me.CardView1.ActiveEditor.EditValue = e.ClickedItem.Text
    End Sub

    Private Sub btnDeleteContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteContact.Click
        If BSContacts.Position >= 0 Then
            ' Category 5 gets a specific warning instead of the generic delete prompt.
            If BSContacts.Current("Category") = 5 Then
                If MsgBoxDX("Warning, this is a cleaner. Any cleans assigned to this cleaner will become unassigned. Are you sure you would like to remove this cleaner?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            Else
                If MsgBoxDX("Are you sure you would like to delete the selected contact?", "Delete Contact", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            End If
            ' Removing a row through the binding marks its DataRow deleted. The deletion reaches
            ' VS only on the next SaveContacts.
            BSContacts.RemoveCurrent()

        End If
    End Sub

    Private Sub CardView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles CardView1.ValidatingEditor
        Dim gridView1 As DevExpress.XtraGrid.Views.Card.CardView = sender
        Select Case gridView1.FocusedColumn.FieldName
            Case "Category"
                ' At this point Current still holds the old category. Answering No puts 5 back as
                ' the editor value, so the change is discarded.
                If BSContacts.Current("Category") = 5 Then
                    If MsgBoxDX("Warning, this is a cleaner. Any cleans assigned to this cleaner will become unassigned if you change this category." & vbCrLf & vbCrLf & "Are you sure you would like to change category from a cleaner?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        e.Value = 5
                    End If
                End If

        End Select
    End Sub

    Private Sub btnCancelAddContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAddContact.Click
        Me.dropAddContact.HideDropDown()
    End Sub

    Private Sub btnAddContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddContact.Click
        If DemoMode Then
            Me.dropAddContact.HideDropDown()
            Exit Sub
        End If
        Try
            SaveContacts()
            ' Pending changes mean the save failed, and continuing would lose them when
            ' GetContacts reloads.
            If dsContact.HasChanges Then Exit Sub
            ' The filter is cleared so the new contact is in the list and GotoContact can find it.
            BSContacts.Filter = ""

            Dim strCombined As String = (txtFirstName.Text & " " & txtLastName.Text).Trim
            ' Blank first and last names fall back to "New Contact" as the combined name.
            If strCombined = "" Then strCombined = "New Contact"
            Me.Cursor = Cursors.WaitCursor
            Dim intLastInsert As Integer
            intLastInsert = VS.AddContact(Username, Password, UserID, cmbTitle.Text, txtFirstName.Text, txtLastName.Text, txtCompanyName.Text, txtEmailAddress.Text, txtTelephone.Text, strCombined, 1, 1, "", "")
            ' A positive return is taken as the new contact's ID and used to reload and focus that
            ' card.
            If intLastInsert > 0 Then
                GetContacts()
                GotoContact(intLastInsert)
                CardView1.CollapseAll()
                CardView1.ExpandCard(CardView1.FocusedRowHandle)
                Status("Contact added")
            Else
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error adding new contact", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error adding new contact: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

        ' The entry fields are cleared and the dropdown closed on both success and failure.
        ClearAddNewContactFields()

        Me.dropAddContact.HideDropDown()
    End Sub
    Sub GotoContact(ByVal ContactID As Integer)
        ' Moves the binding position to the row whose ID matches, which also moves the card view's
        ' focus.
        BSContacts.Position = BSContacts.Find("ID", ContactID)
        CardView1.SelectRow(CardView1.FocusedRowHandle)
        CardView1.Focus()
    End Sub
    Sub ClearAddNewContactFields()
        Me.cmbTitle.Text = "-"
        Me.txtFirstName.Text = ""
        Me.txtLastName.Text = ""
        Me.txtCompanyName.Text = ""
        Me.txtEmailAddress.Text = ""
        Me.txtTelephone.Text = ""
        cmbTitle.Focus()
    End Sub
    Private Sub btnCollapseExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollapseExpand.Click

        ' The Static value keeps its state between clicks. It starts False, so the first click
        ' expands all cards.
        Static bDirection As Boolean = False

        If bDirection Then
            CardView1.CollapseAll()
            bDirection = False
            btnCollapseExpand.Text = "Expand All"
        Else
            CardView1.ExpandAll()
            bDirection = True
            btnCollapseExpand.Text = "Collapse All"
        End If

    End Sub
End Class
