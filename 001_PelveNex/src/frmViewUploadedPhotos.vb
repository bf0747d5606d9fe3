' Shows the images uploaded for a booking, loaded from the VS service into a DataSet. The DataSet
' drives a grid, a comments editor and a picture box through the BSImages binding source. Comment
' edits stay in the DataSet until SaveImageDetails sends only the changed rows back, which happens
' on close, before a delete and before printing. When eUser.MC is false or DemoMode is on, the
' form is read-only and saving and deleting return at once.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Drawing.Image
Imports System.Drawing
Imports DevExpress.XtraReports.UI


Public Class frmViewUploadedPhotos

    Public Property BookingID As Integer
    Public Property GuestName As String = ""

    ''' <summary>
    ''' Shared by loading, saving and the report, and replaced by each reload, so unsaved edits in
    ''' the old copy are lost unless saved first.
    ''' </summary>
    Dim dsImages As New DataSet

    Private Sub frmViewUploadedPhotos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveImageDetails()
    End Sub
    Private Sub frmViewUploadedPhotos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetUploadedImages()
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If eUser.MC = False Then
            colVisibleToOwner.Visible = False
            colVisibleToOwner.OptionsColumn.ShowInCustomizationForm = False
            btnDeleteImage.Enabled = False
            txtComments.Properties.ReadOnly = True
            GridViewImages.OptionsBehavior.ReadOnly = True
        End If
    End Sub
    Public Sub GetUploadedImages()
        Try
            ShowPleaseWait("Loading ...")

            ' The first table is bound; BSImages stays the same object, so its bindings keep
            ' working after the DataSource is swapped.
            dsImages = VS.GetUploadedImages(Username, Password, UserID, PropertyID, BookingID)
            BSImages.DataSource = dsImages.Tables(0)

            BindControls()

            GridControlImages.DataSource = BSImages

            HidePleaseWait()
        Catch ex As Exception
            HidePleaseWait()
            MsgBoxDX("Error getting image list: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
    End Sub
    Public Sub BindControls()
        ' The Static flag lasts across calls, so reloads do not add a second binding to the same
        ' property, which WinForms rejects with an exception.
        Static bIsBound As Boolean = False

        If bIsBound = False Then
            txtComments.DataBindings.Add("EditValue", BSImages, "Comments")

            bIsBound = True
        End If
    End Sub
    Private Sub BSImages_CurrentChanged(sender As Object, e As System.EventArgs) Handles BSImages.CurrentChanged
        ' Position is -1 when the list is empty, and the picture is then cleared.
        If BSImages.Position >= 0 Then
            ' Reloads only when the file differs, so repeated CurrentChanged events for the same
            ' row do not fetch the image again.
            If BSImages.Current("FileName") <> PB1.ImageLocation Then
                Me.Cursor = Cursors.WaitCursor
                ShowPleaseWait("Loading ...")
                PB1.ImageLocation = BSImages.Current("FileName")
                HidePleaseWait()
                Me.Cursor = Cursors.Default
            End If
        Else
            PB1.ImageLocation = ""
        End If
    End Sub
    Public Sub SaveImageDetails()
        If DemoMode = True Or eUser.MC = False Then Exit Sub

        Dim sError As String

        ' Pushes any pending edit from the comments box into the row, so HasChanges can detect it.
        BSImages.EndEdit()

        If dsImages.HasChanges() = True Then
            Try
                Me.Cursor = Cursors.WaitCursor

                sError = VS.UpdateUploadedImages(Username, Password, UserID, dsImages.GetChanges())

                ' An empty string means success; otherwise the changes stay pending and are sent
                ' again on the next save.
                If sError = "" Then
                    dsImages.AcceptChanges()
                Else
                    MsgBoxDX("Error Saving: " & sError, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error Saving: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub btnDeleteImage_Click(sender As Object, e As System.EventArgs) Handles btnDeleteImage.Click
        DeleteImage()
    End Sub
    Public Sub DeleteImage()
        If DemoMode = True Or eUser.MC = False Then Exit Sub

        If BSImages.Position >= 0 Then
            If MsgBoxDX("Are you sure you would like to delete the selected image?", "Delete?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim sError As String

                Try
                    ' Saves first because the reload after a successful delete replaces dsImages
                    ' and would drop unsaved comments.
                    SaveImageDetails()
                    Me.Cursor = Cursors.WaitCursor

                    sError = VS.DeleteUploadedImage(Username, Password, UserID, BSImages.Current("ID"))

                    If sError = "" Then
                        GetUploadedImages()
                    Else
                        MsgBoxDX("Error Deleting: " & sError, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    Me.Cursor = Cursors.Default
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error Deleting: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End Try
            End If
        End If
    End Sub
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        SaveImageDetails()

        ShowPleaseWait("Loading ...")

        Dim rptImages As New UploadedImages()
        rptImages.txtProperty.Text = "Uploaded Images for Property: " & frmCylavio.PL.Text

        ' The guest line appears only for a positive BookingID and stays blank otherwise.
        If BookingID > 0 Then
            rptImages.txtGuest.Text = "Guest: " & GuestName & " (Booking ID " & BookingID & ")"
        End If

        rptImages.DataSource = dsImages

        HidePleaseWait()

        ' The preview dialog is modal, so the report is disposed only after the user closes it.
        rptImages.ShowRibbonPreviewDialog()
        rptImages.Dispose()
    End Sub
End Class
