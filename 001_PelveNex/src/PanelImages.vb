' Manages a property's image gallery: it downloads thumbnails from a remote service into an image
' list and tree view, and lets the user reorder, rename and delete entries. Files dropped onto a
' panel are uploaded too. A drop queues the .jpg and .png paths in a list, saves the current
' order, uploads each file in three resized forms and then rebuilds the tree from the server. The
' shared dirty flag on General links these steps: edits set it, and SaveImageSort sends the order
' only while it is set and clears it on success. Demo mode skips each step that writes to the
' server.
Imports System.IO

Public Class PanelImages

    Private Sub PanelImages_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Filling the parent makes the whole area a drop target.
        pnlDragDrop.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Sends the tree's order as a table of FileName/Description rows, where row position is the
    ''' sort position. It does nothing in demo mode or while the dirty flag is clear. An empty
    ''' string from the service means success and clears the flag; any other string is shown as the
    ''' error and leaves the flag set, so a later call sends the order again.
    ''' </summary>
    Public Sub SaveImageSort()
        Dim ds As DataSet
        Dim dt As DataTable
        Dim newRow As DataRow
        Dim result, l_description, l_filename As String
        If General.DemoMode Then Return
        If General.IsImageSortDirty Then

            General.Status("Saving Image Data")
            Me.Cursor = Cursors.WaitCursor
            dt = New DataTable("Images")
            dt.Columns.Add("FileName", System.Type.GetType("System.String"))
            dt.Columns.Add("Description", System.Type.GetType("System.String"))

            For Each node As TreeNode In tvImages.Nodes

                ' The node Name holds the file name key assigned in GetImages, and it is sent
                ' lowercased.
                l_filename = node.Name.ToLower
                l_description = node.Text
                newRow = dt.NewRow()
                ' The description is cut to 100 characters, the same limit the label-edit handler
                ' enforces.
                newRow.Item("Description") = Strings.Left(l_description, 100)
                newRow.Item("FileName") = l_filename
                dt.Rows.Add(newRow)

            Next
            ds = New DataSet
            ds.Tables.Add(dt)
            result = General.VS.SaveImages(General.PropertyID, General.Username, General.Password, ds, General.OwnerUserID)
            If result = "" Then
                General.IsImageSortDirty = False
            Else
                MsgBox("Error saving image data: " & vbCrLf & vbCrLf & result)
            End If
            Me.Cursor = Cursors.Default
            General.Status("")
        End If
    End Sub
    ''' <summary>
    ''' Replaces the tree and image list with the server's image list and returns True. It returns
    ''' False when the service gives Nothing, and also after an exception, since the function then
    ''' ends without a Return and yields the Boolean default.
    ''' </summary>
    Public Function GetImages() As Boolean
        Dim i, imageCount As Integer
        Dim filepath, imageurl, description, filename As String
        Dim imageRow As DataRow
        Try

            frmCylavio.Cursor = Cursors.WaitCursor
            General.dsImageList = General.VS.GetImageList(General.PropertyID, General.OwnerUserID, General.Username, General.Password)
            If General.dsImageList Is Nothing Then
                Return False
            End If
            imageCount = General.dsImageList.Tables(0).Rows.Count
            i = 0

            ' Both are cleared so that image indexes restart at 0 and line up with the counter i.
            ImageList1.Images.Clear()
            tvImages.Nodes.Clear()

            If imageCount > 0 Then
                For Each imageRow In General.dsImageList.Tables(0).Rows
                    Dim imageID As Integer = CInt(imageRow("ID"))
                    filename = imageRow("FileName").ToString
                    description = imageRow("description").ToString

                    ' The thumbnail URL is RootPath followed by the owner ID, "/", the property
                    ' ID, "/images/thumbs/" and the file name. It is downloaded to the application
                    ' data folder under the same file name.
                    imageurl = General.RootPath & General.OwnerUserID & "/" & General.PropertyID & "/images/thumbs/" & filename
                    filepath = General.ApplicationDataFolder & filename

                    Try
                        General.HTTPDownloadFile(imageurl, filepath)
                        ' Copying into a new Bitmap and disposing the loaded image releases the
                        ' file lock Image.FromFile holds, so the downloaded file can be
                        ' overwritten later.
                        Using thumb As Image = Image.FromFile(filepath)
                            ImageList1.Images.Add(filename, New Bitmap(thumb))
                        End Using
                        ' i advances only when an image loads, so each node's image index matches
                        ' its slot in ImageList1. For example, if the second of three downloads
                        ' fails, the third node uses index 1.
                        tvImages.Nodes.Add(filename, description, i, i)
                        tvImages.Nodes(filename).Tag = filename

                        i = i + 1
                    Catch ex As Exception
                        ' A failed image is skipped with a status message rather than aborting the
                        ' whole load.
                        General.Status("Error downloading 1 or more photos")
                    End Try
                    Application.DoEvents()
                Next
                tvImages.ExpandAll()
                If tvImages.Nodes.Count > 0 Then
                    tvImages.SelectedNode = tvImages.Nodes(0)
                End If
            End If
            frmCylavio.Cursor = Cursors.Default
            Return True


        Catch ex As Exception
            frmCylavio.Cursor = Cursors.Default
            DevExpress.XtraEditors.XtraMessageBox.Show("Error downloading thumbnails. " & ex.Message, "Error", MessageBoxButtons.OK)
        End Try
    End Function


    ''' <summary>
    ''' Processes each queued path in turn: it previews the image, then three times resizes it into
    ''' one temp file in the application data folder and uploads that file with second argument 0, 1
    ''' and 2. The same temp path is reused, so each resize overwrites the last one, and the file is
    ''' deleted after the third upload.
    ''' </summary>
    Public Sub UploadImages()
        Dim filename, resizeDir, result As String
        Dim FileCount, i As Integer
        If General.DemoMode Then Return
        FileCount = lstFileUpload.Items.Count
        If FileCount > 0 Then
            Me.Cursor = Cursors.WaitCursor
            frmCylavio.PB1.Maximum = FileCount
            i = 0
            ' Showing and then hiding the preview form creates it so it can be sized over the main
            ' form before the first image is displayed.
            frmImagePreview.Show()
            frmImagePreview.Visible = False
            frmImagePreview.Top = frmCylavio.Top
            frmImagePreview.Left = frmCylavio.Left
            frmImagePreview.Height = frmCylavio.Height
            frmImagePreview.Width = frmCylavio.Width

            For Each filename In lstFileUpload.Items
                i += 1
                frmCylavio.PBStatus.EditValue = i
                frmCylavio.lblProgress.Caption = "Processing file '" & Path.GetFileName(filename) & "' (" & i & " of " & FileCount & ")"

                ' The previous preview is disposed to free its file handle before the next file is
                ' loaded.
                If frmImagePreview.pic1.Image IsNot Nothing Then frmImagePreview.pic1.Image.Dispose()
                frmImagePreview.pic1.Image = Image.FromFile(filename)
                frmImagePreview.Visible = True
                Application.DoEvents()

                resizeDir = General.ApplicationDataFolder & Path.GetFileName(filename)
                result = ""
                result = frmCylavio.ResizeImage(filename, resizeDir, 1024, 768, 90)
                General.FileUpload(resizeDir, 0, True, 0)

                result = frmCylavio.ResizeImage(filename, resizeDir, 0, 100, 90)
                General.FileUpload(resizeDir, 1, True, 0)

                result = frmCylavio.ResizeImage(filename, resizeDir, 200, 130, 90)
                General.FileUpload(resizeDir, 2, True, 0)

                My.Computer.FileSystem.DeleteFile(resizeDir)

            Next
            frmImagePreview.Hide()
            ' The loop only runs when FileCount > 0, so pic1 still holds the last preview here.
            frmImagePreview.pic1.Image.Dispose()
            frmImagePreview.pic1.Image = Nothing
            frmCylavio.PBStatus.EditValue = 0
            frmCylavio.lblProgress.Caption = "Image Upload complete."
            lstFileUpload.Items.Clear()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' A rename marks the order dirty unless a property is being loaded. The label is Nothing when
    ''' the edit ends without a change. A longer label, for example 120 characters, has the edit
    ''' cancelled and the node text set to its first 100 characters instead.
    ''' </summary>
    Private Sub tvImages_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tvImages.AfterLabelEdit
        If Not General.LoadingProperty Then General.IsImageSortDirty = True
        If e.Label IsNot Nothing AndAlso e.Label.Length > 100 Then
            e.CancelEdit = True
            e.Node.Text = Strings.Left(e.Label, 100)
        End If
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect; any other data leaves the effect at None.
    ''' </summary>
    Private Sub pnlDragDrop_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pnlDragDrop.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Counts the dropped .jpg and .png files, matched case-insensitively, against a 100-image
    ''' total. For example, 95 existing images plus 8 new ones makes 103, so the drop is rejected
    ''' and nothing is queued.
    ''' </summary>
    Private Sub pnlDragDrop_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pnlDragDrop.DragDrop
        Dim file As String
        Dim currCount, newCount As Integer

        If General.DemoMode Then Return

        currCount = tvImages.Nodes.Count
        'loop thru files being dragged and add to counter
        newCount = 0
        For Each file In e.Data.GetData(DataFormats.FileDrop)
            If System.IO.Path.GetExtension(file).ToLower = ".jpg" Or System.IO.Path.GetExtension(file).ToLower = ".png" Then
                newCount += 1
            End If
        Next
        If currCount + newCount > 100 Then
            MsgBox("You are allowed a maximum of " & 100 & " images. You already have " & currCount & " images and you are attempting to add " & newCount & " more, which would make a total of " & currCount + newCount & " images. Therefore no images have been uploaded. Please delete some images then try again.", MsgBoxStyle.Exclamation, "Too many images")
        Else
            For Each file In e.Data.GetData(DataFormats.FileDrop)
                If System.IO.Path.GetExtension(file).ToLower = ".jpg" Or System.IO.Path.GetExtension(file).ToLower = ".png" Then
                    lstFileUpload.Items.Add(file)
                End If
            Next
            If lstFileUpload.Items.Count > 0 Then
                pnlDragDrop.Visible = False
                lstFileUpload.Visible = True
                ' The order is saved before uploading because GetImages rebuilds the tree from the
                ' server, which would discard any unsaved reordering or renaming.
                SaveImageSort()
                Application.DoEvents()
                UploadImages()
                Dim x As Boolean
                x = GetImages()
                pnlDragDrop.Visible = True
                lstFileUpload.Visible = False
                ' The flag is set after the reload so the rebuilt order, including the new images,
                ' is sent on the next SaveImageSort.
                General.IsImageSortDirty = True
            End If
        End If
    End Sub

    Private Sub vGrid_ProcessDragRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraVerticalGrid.Events.DragRowEventArgs)
        e.Effect = DevExpress.XtraVerticalGrid.RowDragEffect.InsertBefore
    End Sub
    ''' <summary>
    ''' Moves the selected top-level node up one place by removing it, reinserting it at index minus
    ''' one and reselecting it there. A node already at index 0 is left in place.
    ''' </summary>
    Private Sub btnMoveImageUp_Click(sender As System.Object, e As System.EventArgs) Handles btnMoveImageUp.Click
        If tvImages.Nodes.Count > 0 Then

            Dim selectedNode As TreeNode
            Dim newIndex As Integer
            selectedNode = tvImages.SelectedNode

            newIndex = tvImages.SelectedNode.Index

            If newIndex = 0 Then
                'nothing to do as already at top
            Else
                selectedNode.Remove()
                tvImages.Nodes.Insert(newIndex - 1, selectedNode)
                tvImages.SelectedNode = tvImages.Nodes(newIndex - 1)
                General.IsImageSortDirty = True
            End If


        End If
        tvImages.Focus()
    End Sub

    ''' <summary>
    ''' Mirrors the move-up handler: the node is reinserted one index later, and the last node is
    ''' left in place.
    ''' </summary>
    Private Sub btnMoveImageDown_Click(sender As System.Object, e As System.EventArgs) Handles btnMoveImageDown.Click

        If tvImages.Nodes.Count > 0 Then

            Dim selectedNode As TreeNode
            Dim newIndex, itemCount As Integer
            selectedNode = tvImages.SelectedNode
            newIndex = tvImages.SelectedNode.Index
            itemCount = tvImages.Nodes.Count

            If newIndex = itemCount - 1 Then
                'nothing to do as already at bottom
            Else
                selectedNode.Remove()
                tvImages.Nodes.Insert(newIndex + 1, selectedNode)
                tvImages.SelectedNode = tvImages.Nodes(newIndex + 1)
                General.IsImageSortDirty = True
            End If

        End If
        tvImages.Focus()
    End Sub
    ''' <summary>
    ''' The image is deleted on the server first, and the node is removed only when the service
    ''' returns an empty string. This keeps the tree matching the server on failure.
    ''' </summary>
    Private Sub btnDelImage_Click(sender As System.Object, e As System.EventArgs) Handles btnDelImage.Click
        If General.DemoMode Then Return
        If tvImages.Nodes.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor
            Dim imageName, result As String
            imageName = Me.tvImages.SelectedNode.Name
            result = General.VS.DeleteImage(General.PropertyID, General.Username, General.Password, imageName, General.HasVideo, General.OwnerUserID)
            If result = "" Then
                tvImages.SelectedNode.Remove()
                Me.Cursor = Cursors.Default
                General.IsImageSortDirty = True
            Else
                Me.Cursor = Cursors.Default
                MsgBox("Error deleting image: " & vbCrLf & vbCrLf & result)
            End If
        End If
        tvImages.Focus()
    End Sub

    Private Sub pnlDragDrop_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles pnlDragDrop.Paint

    End Sub
End Class
