' A popup lists library images in a grid with cached local thumbnails and inserts HTML for the
' chosen image into the editor given through HTMLControl. RefreshImages reloads both panels,
' fetches the list from General.VS and rebinds the grid, clearing the cache so thumbnails are
' rebuilt on demand. Clicking a row stores its filename, description and owner ID, and
' btnAddImage_Click turns these into image URLs. Closing only hides the form unless the
' application is exiting, so selection and cache persist, and General.ImagesPopUpOpen follows its
' visibility.
Imports SpiceLogic.HtmlEditorControl.Domain.Services
Imports SpiceLogic.WinHTMLEditor.WinForm

Public Class frmPopupThumbnails

    ''' <summary>
    ''' Backs HTMLControl and must be assigned before an image is added, since btnAddImage_Click
    ''' uses it without a check.
    ''' </summary>
    Private ImageN As WinFormHtmlEditor
    Public Property HTMLControl() As WinFormHtmlEditor
        Get
            Return ImageN
        End Get
        Set(ByVal value As WinFormHtmlEditor)
            ImageN = value
        End Set
    End Property
    Dim SelectedFileName As String
    Dim SelectedImageUserID As Integer
    Dim SelectedFileTitle As String
    ''' <summary>
    ''' Keyed by full local file path; owns the Bitmap copies, which ClearImageCache disposes.
    ''' </summary>
    Private ImageCache As New System.Collections.Generic.Dictionary(Of String, Image)

    ''' <summary>
    ''' Disposes each image before emptying the dictionary; runs on refresh and when the form is
    ''' disposed.
    ''' </summary>
    Private Sub ClearImageCache()
        For Each img As Image In ImageCache.Values
            img.Dispose()
        Next
        ImageCache.Clear()
    End Sub

    Sub RefreshImages()

        If General.pnlStills Is Nothing Or General.pnlWebImageLibrary Is Nothing Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Me.Text = "Loading Images..."

        ' Panels reload first, then the library list is fetched with the stored credentials and
        ' IDs.
        General.pnlStills.GetImages()
        General.pnlWebImageLibrary.GetImages()

        Dim dsImages As DataSet = General.VS.GetImageLibraryList(General.Username, General.Password, General.UserID, General.PropertyID)

        ' Emptying the cache makes the grid's unbound Image column load fresh copies after
        ' rebinding.
        ClearImageCache()
        BSImages.DataSource = dsImages.Tables(0)
        gridImages.DataSource = BSImages
        ' False signals that values changed while the column schema stays the same.
        BSImages.ResetBindings(False)

        Me.Cursor = Cursors.Default
        Me.Text = "Web Image Library"

    End Sub
    Private Sub btnAddImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddImage.Click
        ' Nothing is selected until a row click sets the filename.
        If SelectedFileName = "" Then Exit Sub

        Dim ImageURL As String
        Dim ImageURLThumb As String

        ' A user ID of 0 selects the owner and property folder; otherwise the user's own folder.
        ' With OwnerUserID 5, PropertyID 9 and file a.jpg this gives RootPath & "5/9/images/a.jpg"
        ' and the thumb under "images/thumbs/".
        If SelectedImageUserID = 0 Then
            ImageURL = General.RootPath & General.OwnerUserID & "/" & General.PropertyID & "/images/" & SelectedFileName
            ImageURLThumb = General.RootPath & General.OwnerUserID & "/" & General.PropertyID & "/images/thumbs/" & SelectedFileName
        Else
            ImageURL = General.RootPath & General.UserID & "/images/" & SelectedFileName
            ImageURLThumb = General.RootPath & General.UserID & "/images/thumbs/" & SelectedFileName
        End If


        ' Val reads the leading number, so "120px" gives 120 and a blank box gives 0.
        Dim EmbedHeight As Integer = CInt(Val(Me.txtEmbedImageHeight.EditValue))

        ' Encoding keeps quotes or ampersands in the title or URLs from breaking the attribute
        ' values.
        Dim TitleAttr As String = System.Net.WebUtility.HtmlEncode(SelectedFileTitle)
        Dim ImageURLAttr As String = System.Net.WebUtility.HtmlEncode(ImageURL)
        Dim ImageURLThumbAttr As String = System.Net.WebUtility.HtmlEncode(ImageURLThumb)

        If ckIncludeLargePopup.Checked Then

            ' The thumbnail links to the full-size image under class vlightbox; the embed height
            ' is not used in this branch.
            Dim ImageHTML As String = "<a class=""vlightbox"" href=""" & ImageURLAttr & """ title=""" & TitleAttr & """><img src=""" & ImageURLThumbAttr & """ alt=""" & TitleAttr & """/></a>"

            ImageN.Content.InsertHtml(ImageHTML, False)


        Else

            ' With no usable height the attribute is left out, so the image keeps its own size.
            Dim HeightAttr As String = If(EmbedHeight > 0, "height=""" & EmbedHeight & """ ", "")
            ImageN.Content.InsertHtml("<img " & HeightAttr & "border=""0"" alt=""" & TitleAttr & """ src=""" & ImageURLAttr & """>", False)

        End If
    End Sub

    ''' <summary>
    ''' Fills the unbound Image column per row from the cache or disk; a missing or unreadable file
    ''' leaves the cell empty.
    ''' </summary>
    Private Sub GridView1_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridView1.CustomUnboundColumnData
        If e.Column.FieldName = "Image" Then

            Dim Filename As String = CStr(GridView1.GetRowCellValue(e.ListSourceRowIndex, "Filename"))
            Dim PicFile As String = General.ApplicationDataFolder & Filename

            If ImageCache.ContainsKey(PicFile) Then
                e.Value = ImageCache(PicFile)
            ElseIf (IO.File.Exists(PicFile)) Then

                Try
                    ' A copy is kept so the file is not held open; the copy is reused for later requests.
                    Dim img As Image
                    Using src As Image = Image.FromFile(PicFile)
                        img = New Bitmap(src)
                    End Using
                    ImageCache(PicFile) = img
                    e.Value = img
                Catch ex As Exception
                    e.Value = Nothing
                End Try
            Else
                e.Value = Nothing
            End If
        End If
    End Sub

    Private Sub GridView1_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DataSourceChanged
    End Sub

    Private Sub GridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick
        ' Updates filename and title only; SelectedImageUserID is set by GridView1_RowClick.
        SelectedFileName = GridView1.GetRowCellValue(e.RowHandle, "Filename").ToString.Trim
        SelectedFileTitle = GridView1.GetRowCellValue(e.RowHandle, "Description").ToString.Trim
    End Sub

    Private Sub GridView1_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick

        Dim rowHandle As Integer = e.RowHandle
        ' Negative handles are not data rows, so they carry no file to select.
        If rowHandle < 0 Then Exit Sub
        SelectedFileName = GridView1.GetRowCellValue(rowHandle, "Filename").ToString.Trim
        SelectedImageUserID = CInt(GridView1.GetRowCellValue(rowHandle, "UserID"))
        SelectedFileTitle = GridView1.GetRowCellValue(rowHandle, "Description").ToString.Trim

    End Sub

    Private Sub gridImages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridImages.Click

    End Sub

    Private Sub frmPopupThumbnails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Hiding keeps the form for reuse; only Application.Exit lets it really close.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then
            Me.Hide()
            e.Cancel = True
        End If

        General.ImagesPopUpOpen = False
    End Sub

    Private Sub frmPopupThumbnails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        General.ImagesPopUpOpen = True
        ' Popup width controls follow the checkbox only here; later checkbox changes switch the
        ' height controls the opposite way.
        lblPopupImageWidth.Enabled = ckIncludeLargePopup.Checked
        txtPopupImageWidth.Enabled = ckIncludeLargePopup.Checked
    End Sub

    Private Sub frmPopupThumbnails_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ClearImageCache()
    End Sub

    Private Sub frmPopupThumbnails_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' Visibility drives the flag because hiding replaces closing.
        General.ImagesPopUpOpen = Me.Visible
    End Sub

    Private Sub ckIncludeLargePopup_CheckedChanged(sender As Object, e As EventArgs) Handles ckIncludeLargePopup.CheckedChanged
        lblImageHeight.Enabled = Not ckIncludeLargePopup.Checked
        txtEmbedImageHeight.Enabled = Not ckIncludeLargePopup.Checked
    End Sub

End Class
