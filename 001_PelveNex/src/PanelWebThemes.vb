' Loads the website theme settings and the choice lists for banners, page theme and language from
' General.VS, then binds the panel's editors through a BindingSource to the first settings table.
' Saving sends only the changed rows back. GetThemes must run before SaveThemes, because it
' replaces dsTheme and points BSTheme at its table, while BindControls attaches the bindings a
' single time. Dropping one JPG onto either drop panel checks its pixel size, sets the matching
' banner combo and uploads the file through General.FileUpload.
Imports DevExpress.XtraEditors

Public Class PanelWebThemes
    ''' <summary>
    ''' The editors bind to this source rather than to dsTheme, so resetting its DataSource after a
    ''' reload updates every bound control without adding bindings again.
    ''' </summary>
    Dim BSTheme As New BindingSource
    Dim dsTheme As New DataSet

#Region "GetThemes"
    Public Sub GetThemes()
        General.Status("Updating theme list")
        Me.Cursor = Cursors.WaitCursor

        Dim dsWebsiteThemeList As DataSet = General.VS.GetWebSiteThemes(General.Username, General.Password, General.UserID)
        ' Each combo gets its own Copy of the table, so the two lookups do not share one DataTable
        ' instance.
        cmbTopBanner.Properties.DataSource = dsWebsiteThemeList.Tables("websitethemes").Copy
        cmbFooterBanner.Properties.DataSource = dsWebsiteThemeList.Tables("websitethemes").Copy
        cmbPageTheme.Properties.DataSource = dsWebsiteThemeList.Tables("websitethemes2").Copy

        ' dsTheme is replaced on every call, so any edits that were not saved in the previous set
        ' are dropped.
        dsTheme = General.VS.GetWebSiteThemeSettings(General.Username, General.Password, General.UserID)
        BSTheme.DataSource = dsTheme.Tables(0)

        Dim dsLanguages As DataSet = General.VS.GetWebsiteLanguages(General.Username, General.Password, General.UserID)
        gleWebsiteLanguage.Properties.DataSource = dsLanguages.Tables(0)

        BindControls()
        Me.Cursor = Cursors.Default

        General.Status("Themes Loaded")
    End Sub
#End Region
    Public Sub SaveThemes()
        Try
            ' EndEdit commits the value still pending in the active editor into the row; without
            ' it HasChanges could miss the last edit.
            BSTheme.EndEdit()

            If dsTheme.HasChanges Then
                Me.Cursor = Cursors.WaitCursor
                ' Only changed rows are sent, and an empty reply means success. AcceptChanges then
                ' marks the rows unchanged so the next save does not resend them. After a
                ' non-empty reply the changes stay pending for another try.
                Dim result As String = General.VS.SaveWebSiteThemeSettingsDS(General.Username, General.Password, General.UserID, dsTheme.GetChanges)
                If result = "" Then
                    dsTheme.AcceptChanges()
                Else
                    General.MsgBoxDX("Error saving themes: " & result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Me.Cursor = Cursors.Default
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error saving themes: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub BindControls()
        ' Static keeps Bound across calls, so reloading through GetThemes adds each binding once;
        ' binding the same property of a control twice would throw.
        Static Bound As Boolean = False
        If Not Bound Then
            cmbTopBanner.DataBindings.Add("EditValue", BSTheme, "HP_TopBanner")
            cmbPageTheme.DataBindings.Add("EditValue", BSTheme, "HP_PageTheme")
            cmbFooterBanner.DataBindings.Add("EditValue", BSTheme, "HP_FooterBanner")

            txtTopBannerText1.DataBindings.Add("EditValue", BSTheme, "HP_TopBannerText1")
            txtTopBannerText2.DataBindings.Add("EditValue", BSTheme, "HP_TopBannerText2")
            txtHPWebLinks.DataBindings.Add("EditValue", BSTheme, "HP_WebLinks")
            ckOverlayBanner.DataBindings.Add("EditValue", BSTheme, "HP_OverlayBanner")
            gleWebsiteLanguage.DataBindings.Add("EditValue", BSTheme, "HP_Language")

            Bound = True
        End If
    End Sub

#Region "Drag and drop user banners"
    Public Function DropUserBanner(ByVal e As DragEventArgs, ByVal TopBannerImage As Boolean) As Boolean
        If General.DemoMode = True Then Exit Function

        Dim FileCount As Integer = 0
        Dim ImageName As String = ""

        ' Counts dropped files with a .jpg extension, ignoring case, and ImageName keeps the last
        ' one. For example, a.jpg plus b.png gives a count of 1 and uploads a.jpg, while two JPGs
        ' give a count of 2 and are rejected.
        For Each filename As String In e.Data.GetData(DataFormats.FileDrop)
            If (System.IO.Path.GetExtension(filename).ToLower = ".jpg") Then
                ImageName = filename.ToLower
                FileCount += 1
            End If
        Next

        If FileCount <> 1 Then
            XtraMessageBox.Show("You must drag 1 logo image to upload, which must be in JPG format.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            Dim DestFileName As String = General.ApplicationDataFolder & System.IO.Path.GetFileName(ImageName)

            Dim FileType As General.enumFileType = General.enumFileType.JPG

            'Verify size of banner
            If FileType = General.enumFileType.JPG Then
                ' A top banner must be 900x200 and a footer banner 900x40. Any other size ends the
                ' function before the combo is changed or anything is uploaded.
                Dim RequiredWidth As Integer = 900
                Dim RequiredHeight As Integer

                If TopBannerImage Then
                    RequiredHeight = 200
                Else
                    RequiredHeight = 40
                End If

                Me.Cursor = Cursors.WaitCursor
                ' load banner in to picturebox
                Dim pb As New System.Windows.Forms.PictureBox()
                ' The image is opened only to read its dimensions and is disposed right after,
                ' which releases the lock Image.FromFile holds on the file.
                pb.Image = System.Drawing.Image.FromFile(ImageName)

                'get original dimensions
                Dim originalHeight As Integer = pb.Image.Height
                Dim originalWidth As Integer = pb.Image.Width
                pb.Image.Dispose()
                pb.Dispose()

                ' For example, a 900x120 image dropped as a top banner fails here because 120
                ' differs from 200.
                If originalHeight <> RequiredHeight Or originalWidth <> RequiredWidth Then
                    General.Status("")
                    Me.Cursor = Cursors.Default
                    XtraMessageBox.Show("The image must be exactly 900 x " & RequiredHeight & " pixels", "Invalid image size", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If

            End If

            If TopBannerImage Then
                Me.cmbTopBanner.EditValue = CType(FileType, Integer) - 1
            Else
                Me.cmbFooterBanner.EditValue = CType(FileType, Integer) - 1
            End If

            General.Status("Uploading top banner")

            ' The upload runs after the size check and the combo update, and the wait cursor is
            ' cleared only after it returns.
            General.FileUpload(ImageName, FileType, TopBannerImage, 0)

            General.Status("Banner uploaded")
            Me.Cursor = Cursors.Default
        End If
    End Function

    Private Sub PanelControl1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pnlDragDropBanner.DragDrop
        ' Drops on pnlDragDropBanner are handled as top banners.
        DropUserBanner(e, True)
    End Sub

    Private Sub PanelControl1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pnlDragDropBanner.DragEnter
        ' Copy is offered only for file-list data; any other drag keeps the no-drop effect and
        ' never reaches DropUserBanner.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub PanelControl1_DragDrop1(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Panel1.DragDrop
        ' Drops on Panel1 are handled as footer banners, which take the 40-pixel height rule.
        DropUserBanner(e, False)
    End Sub

    Private Sub PanelControl1_DragEnter1(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Panel1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
#End Region

#Region "Form settings"
    Private Sub PanelWebLookAndFeel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps pnlControls centred whenever the panel is resized.
        General.CenterControls(Me, pnlControls)
    End Sub
#End Region

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the customization page in the default browser.
        System.Diagnostics.Process.Start("http://www.vendor.example/PropertyManager/Customize.aspx")
    End Sub


End Class
