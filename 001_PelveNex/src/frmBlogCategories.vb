Public Class frmBlogCategories
    Public Event CategoryListChanged()
    Dim dsBlogCategories As New DataSet
    Dim CategoriesChanged As Boolean = False

#Region "Blog Categories"

    ''' <summary>
    ''' This replaces dsBlogCategories outright, so any edits not yet saved are lost. Callers that
    ''' may have pending edits save first.
    ''' </summary>
    Public Sub GetBlogCategories()
        Try
            'get the blog categories from the server
            Cursor = Cursors.WaitCursor
            dsBlogCategories = VS.GetBlogCategories(Username, Password, UserID)

            'set data source
            BSBlogCategories.DataSource = dsBlogCategories.Tables(0)

            Cursor = Cursors.Default
        Catch ex As Exception
            ' The exception skipped the reset above, so the cursor is restored here.
            Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Unsaved grid edits go to the server first, because adding reloads the list into a new
    ''' DataSet and would drop them.
    ''' </summary>
    Private Sub btnNewCategory_Click(sender As System.Object, e As System.EventArgs) Handles btnNewCategory.Click
        SaveBlogCategories()
        If dsBlogCategories.HasChanges = True Then
            Return
        End If
        AddBlogCategory()
    End Sub

    Public Sub AddBlogCategory()
        If DemoMode = True Then
            Return
        End If

        Try
            Cursor = Cursors.WaitCursor

            Dim intNewCategoryID As Integer = VS.AddBlogCategory(Username, Password, UserID, "New Category", ConvertDateKindToUnspecified(Date.Now))
            ' Only an ID above zero counts as created. Anything else leaves the list and the
            ' changed flag untouched, with no message.
            If intNewCategoryID > 0 Then
                'reload the blog categories from the server
                GetBlogCategories()

                'set position to the newly added category
                BSBlogCategories.Position = BSBlogCategories.Find("ID", intNewCategoryID)

                'set changed flag
                CategoriesChanged = True
            End If

            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Pending edits are saved first for the same reason: a successful delete reloads the list and
    ''' would drop them.
    ''' </summary>
    Private Sub btnDeleteCategory_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteCategory.Click
        SaveBlogCategories()
        If dsBlogCategories.HasChanges = True Then
            Return
        End If
        DeleteBlogCategory()
    End Sub

    Public Sub DeleteBlogCategory()
        If DemoMode = True Then
            Return
        End If

        Dim strResult As String

        ' A negative position means no row is selected, for example in an empty list, so nothing
        ' is deleted.
        If BSBlogCategories.Position >= 0 Then
            Cursor = Cursors.WaitCursor

            Dim intID As Integer = BSBlogCategories.Current("ID")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            'perform check to ensure the category contains no entries
            'if any entries were found, then a child record exists
            If VS.BlogCategoryContainEntries(Username, Password, UserID, intID) Then
                Cursor = Cursors.Default

                MsgBoxDX("Please remove any blog entries from this category before deleting it", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Try
                    Dim CategoryName As String = BSBlogCategories.Current("CategoryName")

                    Cursor = Cursors.Default
                    ' Only Yes deletes. No and Cancel both leave the category in place.
                    If MsgBoxDX("Are you sure you want to delete the category '" & CategoryName & "'?", "Delete?", MessageBoxButtons.YesNoCancel, _
                                             MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                        Cursor = Cursors.WaitCursor
                        strResult = VS.DeleteBlogCategory(Username, Password, UserID, intID)
                        Cursor = Cursors.Default

                        ' An empty result means success. Any other text is the server's error
                        ' message.
                        If strResult = "" Then
                            'reload the blog categories from the server
                            GetBlogCategories()

                            'set changed flag
                            CategoriesChanged = True
                        Else
                            MsgBoxDX("Error: " & strResult, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                Catch ex As Exception
                    Cursor = Cursors.Default
                    MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If

        End If

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' Close triggers FormClosing, which tells the caller if the list changed.
        SaveBlogCategories()

        'close form
        Me.Close()
        ' Mono's dialog loop, once its form is disposed inside it, waits for a quit message that any
        ' message pumping before then swallows, and ShowDialog never returns; Close alone ends it.
        If Type.GetType("Mono.Runtime") Is Nothing Then Me.Dispose()
    End Sub

    Public Sub SaveBlogCategories()
        If DemoMode = True Then
            Return
        End If

        Dim strResult As String

        'save any changes to the blog categories
        BSBlogCategories.EndEdit()
        If dsBlogCategories.HasChanges = True Then
            Cursor = Cursors.WaitCursor

            'send changes back to server
            Try
                strResult = VS.SaveBlogCategories(Username, Password, UserID, dsBlogCategories.GetChanges)
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End Try
            Cursor = Cursors.Default
            ' AcceptChanges runs only on success. After a failure the rows stay pending and are
            ' sent again on the next save.
            If strResult = "" Then
                'jic set changed flag
                CategoriesChanged = True

                'accept the changes back to server
                dsBlogCategories.AcceptChanges()
            Else
                MsgBoxDX("Error saving blog category updates: " & strResult, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub frmBlogCategories_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'fire CategoryListChanged event if necessary
        If CategoriesChanged = True Then
            RaiseEvent CategoryListChanged()
            'set changed flag
            CategoriesChanged = False
        End If
    End Sub

#End Region

End Class
