''' <summary>
''' Manages a user's image library kept on a server: thumbnails are downloaded into an image list
''' and a tree whose editable node labels serve as captions, dropped .jpg and .png files are resized
''' and uploaded, and the selected image can be deleted. Caption edits only set a flag;
''' SaveImageDescriptions sends them to the server. The drop and delete handlers call it first, so
''' pending captions go out before the tree is rebuilt or trimmed. A drop fills the upload list,
''' runs UploadImages, then calls GetImages to reload the tree. In demo mode, saving, dropping and
''' deleting do nothing.
''' </summary>
Public Class PanelWebImageLibrary
    ''' <summary>
    ''' Set when any label edit ends and cleared only after the server accepts a save. While it is
    ''' False, SaveImageDescriptions makes no server call.
    ''' </summary>
    Private HasEditedDescriptions As Boolean = False

    Private Sub PanelWebImageLibrary_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        CenterControls(Me, pnlControls)
    End Sub

    Private Sub PanelImages_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlDragDrop.Dock = DockStyle.Fill

    End Sub

    ''' <summary>
    ''' Sends the caption of every node, not just the edited ones, as one "Images" table of FileName
    ''' and Description rows inside a DataSet.
    ''' </summary>
    Public Sub SaveImageDescriptions()
        If DemoMode = True Then Exit Sub
        If HasEditedDescriptions = False Then Exit Sub

        Status("Saving Image Data")

        Dim ds2 As DataSet
        Dim dt As DataTable
        Dim Row As DataRow
        Dim Description As String
        Dim FileName As String
        Dim r As String

        Me.Cursor = Cursors.WaitCursor

        dt = New DataTable("Images")
        dt.Columns.Add("FileName", Type.GetType("System.String"))
        dt.Columns.Add("Description", Type.GetType("System.String"))
        For Each node As TreeNode In tvImages.Nodes
            ' The node's Name is the file name that GetImages gave it. It is lowercased here
            ' before it is sent.
            FileName = node.Name.ToLower
            Description = node.Text
            Row = dt.NewRow
            ' Captions are capped at 100 characters, the same limit that AfterLabelEdit enforces.
            Row("Description") = Strings.Left(Description, 100)
            Row("FileName") = FileName
            dt.Rows.Add(Row)
        Next

        ds2 = New DataSet
        ds2.Tables.Add(dt)

        r = VS.SaveWebImageDescriptions(Username, Password, UserID, ds2)

        ' An empty reply means the server stored the captions. Otherwise they stay edited, so the
        ' next save sends them again.
        If r = "" Then
            HasEditedDescriptions = False
        Else
            MsgBox("Error saving image descriptions: " & vbNewLine & vbNewLine & r)
        End If
        Me.Cursor = Cursors.Default
        Status("")

    End Sub

    ''' <summary>
    ''' The flag is set even when the edit is cancelled or the label is unchanged, so pressing
    ''' Escape still causes a full save later.
    ''' </summary>
    Private Sub tvImages_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tvImages.AfterLabelEdit
        HasEditedDescriptions = True
        ' e.Label is Nothing when the user cancels. A label that is too long is not applied as
        ' typed; the edit is cancelled and the node keeps the first 100 characters instead. For
        ' example, a 130-character label keeps characters 1 to 100.
        If e.Label IsNot Nothing AndAlso e.Label.Length > 100 Then
            e.CancelEdit = True
            e.Node.Text = Strings.Left(e.Label, 100)
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the tree from the server list. Each thumbnail is downloaded to the application data
    ''' folder, copied into ImageList1 under its file name, and given a node whose image index is
    ''' the running counter i.
    ''' </summary>
    Public Function GetImages() As Boolean
        frmCylavio.Cursor = Cursors.WaitCursor
        dsImageList = VS.GetImageLibraryList(Username, Password, UserID, 0)

        Dim Filename As String
        Dim desc As String
        Dim ID As Integer
        Dim b As Integer = dsImageList.Tables(0).Rows.Count
        Dim i As Integer = 0
        Dim localpath As String
        Dim serverPath As String
        Dim R As Boolean

        ' Both are cleared so that image indices restart at 0, in step with i.
        ImageList1.Images.Clear()
        tvImages.Nodes.Clear()

        If b > 0 Then
            For Each row As DataRow In dsImageList.Tables(0).Rows
                ID = CInt(row("ID"))
                Filename = row("FileName").ToString
                desc = row("description").ToString.Trim
                serverPath = RootPath & UserID & "/images/thumbs/" & Filename
                localpath = ApplicationDataFolder & Filename
                Try
                    HTTPDownloadFile(serverPath, localpath)
                    ' A Bitmap copy goes into the list, so the image loaded from the file is
                    ' disposed when the Using block ends.
                    Using thumb As Image = Image.FromFile(localpath)
                        ImageList1.Images.Add(Filename, New Bitmap(thumb))
                    End Using
                    tvImages.Nodes.Add(Filename, desc, i, i)
                    tvImages.Nodes.Item(Filename).Tag = Filename
                    ' i advances only after a successful add. A row whose download or load throws
                    ' is skipped by the empty Catch, and the indices of later nodes still match
                    ' their images.
                    i += 1
                    Application.DoEvents()
                Catch

                End Try
            Next

            tvImages.ExpandAll()
            ' Selects the first node, if any, so the delete button has a node to act on.
            If tvImages.Nodes.Count > 0 Then tvImages.SelectedNode = tvImages.Nodes(0)

        End If

        frmCylavio.Cursor = Cursors.Default
        Return R
    End Function


    ''' <summary>
    ''' Uploads each listed file in two sizes, 400/500 sent with code 7 and 0/100 sent with code 8,
    ''' reusing one temporary path in the application data folder. The temporary file is then
    ''' deleted.
    ''' </summary>
    Public Sub UploadImages()

        Dim filename As String
        Dim Max As Integer = lstFileUpload.Items.Count
        Dim i As Integer
        Dim R As String
        Dim FullPathSource As String
        Dim FullPathDest As String

        If Max > 0 Then
            Me.Cursor = Cursors.WaitCursor
            frmCylavio.PB1.Maximum = Max
            i = 0

            For Each img As String In lstFileUpload.Items

                i += 1
                frmCylavio.PBStatus.EditValue = i
                ' Shows progress such as "Processing file 'a.jpg' (3 of 5)".
                frmCylavio.lblProgress.Caption = "Processing file '" & IO.Path.GetFileName(img) & "' (" & i & " of " & Max & ")"
                Application.DoEvents()

                FullPathSource = img
                filename = IO.Path.GetFileName(FullPathSource)
                FullPathDest = ApplicationDataFolder & filename

                R = frmCylavio.ResizeImage(FullPathSource, FullPathDest, 400, 500, 90)
                FileUpload(FullPathDest, 7, True, 0)

                ' This resize writes over the file the first upload used, so that upload must have
                ' finished reading it before this line runs.
                R = frmCylavio.ResizeImage(FullPathSource, FullPathDest, 0, 100, 90)
                FileUpload(FullPathDest, 8, True, 0)

                My.Computer.FileSystem.DeleteFile(FullPathDest)

            Next
            frmCylavio.PBStatus.EditValue = 0
            frmCylavio.lblProgress.Caption = "Image Upload complete."
            ' Emptied so the next drop starts with a fresh list.
            lstFileUpload.Items.Clear()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub pnlDragDrop_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pnlDragDrop.DragEnter

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            e.Effect = DragDropEffects.Copy

        End If

    End Sub

    Private Sub pnlDragDrop_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pnlDragDrop.DragDrop

        If DemoMode = True Then Exit Sub

        Dim Files() As String
        Dim Filename As String
        Dim ExistingImageCount As Integer
        Dim NewImages As Integer
        Dim JustLoaded As Boolean

        ' Saved first because GetImages clears the tree later in this handler, which would lose
        ' unsaved captions.
        SaveImageDescriptions()


        ExistingImageCount = tvImages.Nodes.Count

        NewImages = 0
        ' Counts only .jpg and .png files. The extension is lowercased, so ".JPG" counts too;
        ' other dropped files are ignored in both passes.
        For Each Filename In CType(e.Data.GetData(DataFormats.FileDrop), Array)
            If System.IO.Path.GetExtension(Filename).ToLower = ".jpg" Or _
               System.IO.Path.GetExtension(Filename).ToLower = ".png" Then
                NewImages += 1
            End If
        Next

        ' The limit includes existing images. With 95 existing and 6 new, the total is 101 and the
        ' whole drop is rejected; with 5 new, the total is 100 and the drop is allowed.
        If ExistingImageCount + NewImages > 100 Then
            MsgBox("You are allowed a maximum of " & "100" & " images in your image library. You already have " & ExistingImageCount & " images and you are attempting to add " & NewImages & " more, which would make a total of " & ExistingImageCount + NewImages & " images. Therefore no images have been uploaded. Please delete some images then try again.", _
                   MsgBoxStyle.Exclamation, _
                   "Too many images")
            Exit Sub
        End If

        For Each Filename In CType(e.Data.GetData(DataFormats.FileDrop), Array)
            If System.IO.Path.GetExtension(Filename).ToLower = ".jpg" Or _
               System.IO.Path.GetExtension(Filename).ToLower = ".png" Then
                lstFileUpload.Items.Add(Filename)
            End If
        Next

        ' The list can be empty if no file matched. During the upload, the drop panel is swapped
        ' for the list.
        If lstFileUpload.Items.Count > 0 Then
            pnlDragDrop.Visible = False
            lstFileUpload.Visible = True
            Application.DoEvents()
            UploadImages()

            JustLoaded = GetImages()

            pnlDragDrop.Visible = True
            lstFileUpload.Visible = False
        End If

    End Sub


    Private Sub btnDelImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelImage.Click
        If DemoMode = True Then Exit Sub

        Dim filename As String
        Dim r As String

        ' Pending captions are saved while the node still exists.
        SaveImageDescriptions()


        If tvImages.Nodes.Count > 0 Then

            Cursor = Cursors.WaitCursor

            ' The node's Name is the file name sent to the server.
            filename = tvImages.SelectedNode.Name

            r = VS.DeleteImageLibraryImage(Username, Password, filename, UserID)

            ' The node is removed only when the server returns an empty reply; otherwise it stays
            ' and the error is shown.
            If r = "" Then
                tvImages.SelectedNode.Remove()
                Cursor = Cursors.Default
            Else
                Cursor = Cursors.Default
                MsgBox("Error deleting image: " & vbNewLine & vbNewLine & r)
            End If

        End If

        tvImages.Focus()

    End Sub

    Private Sub grpImageProcessing_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpImageProcessing.Resize
        ' Keeps the upload list centred in its group box as it resizes.
        CenterControls(grpImageProcessing, lstFileUpload)

    End Sub
End Class
