Imports System.IO
Imports Vintasoft.Twain
Public Class frmUploadInvoice
    Private strPropertyName As String = ""
    Private strInvoiceNumber As String = ""
    Public InvoiceRowID As Integer = 0
    Public Scanning As Boolean = False
    Public WithEvents VSTwain1 As VSTwain
    Public Enum eFileType
        JPG
        PDF
    End Enum
    Public Sub New()
        ' This call is required by the designer.
        Dim gs As TwainGlobalSettings
        gs = New TwainGlobalSettings()
        'register for evaluation;
        gs.Register("Licensee Name", "licensee@mail.example", "YOUR-VINTASOFT-REGISTRATION-KEY")
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        VSTwain1 = New VSTwain
    End Sub

    Public Property MCPropertyName()
        Get
            Return strPropertyName
        End Get
        Set(ByVal value)
            'can be blank
            strPropertyName = value
            lblProperty.Text = strPropertyName
        End Set
    End Property
    Public Property InvoiceNumber()
        Get
            Return strInvoiceNumber
        End Get
        Set(ByVal value)
            'can be blank
            strInvoiceNumber = value
            lblInvoiceNumber.Text = strInvoiceNumber
        End Set
    End Property

    Private Sub frmUploadInvoice_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        If DemoMode Then Exit Sub
        Dim intNoFiles As Integer = 0
        Dim strFile As String = ""
        ' Files other than JPG or PDF are ignored, so one JPG dropped with a text file still
        ' uploads, while two JPGs are refused.
        For Each dataFile As String In e.Data.GetData(DataFormats.FileDrop)
            If IO.Path.GetExtension(dataFile).ToLower = ".jpg" Or IO.Path.GetExtension(dataFile).ToLower = ".pdf" Then
                intNoFiles += 1
                strFile = dataFile
            End If
        Next
        If intNoFiles = 1 Then
            txtFile.Text = strFile
            UploadSelectedFile()
        Else
            MsgBoxDX("Please drop 1 JPG or PDF invoice scan on to the form.", "Drop Scanned Invoice", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

    End Sub

    Private Sub frmUploadInvoice_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Any file drop is accepted here; the extension check happens in DragDrop.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub btnSelectFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFile.Click
        ' A dialog result other than OK, or an empty FileName, is taken as a cancelled dialog.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK OrElse OpenFileDialog1.FileName = "" Then
            'the user cancelled the selection, so leave well alone
            Exit Sub
        Else
            'the user selected a file so store it

            txtFile.Text = OpenFileDialog1.FileName

        End If
        If DemoMode Then Exit Sub

        UploadSelectedFile()

    End Sub

    Public Sub UploadSelectedFile()
        If DemoMode Then Exit Sub
        'a file has been selected in txtFile either by drag and drop or browsed for
        Dim strFile As String = txtFile.Text
        If File.Exists(strFile) = False Then
            MsgBoxDX("Can not upload because the selected file does not exist", "Error uploading file", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Status("")
            Exit Sub
        End If
        ProcessImage(strFile, False)

    End Sub

    Private MaxImageSize As Long = 300000

    Public Sub ProcessImage(ByVal LocalFileName As String, ByVal DeleteLocal As Boolean)
        If DemoMode Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' The success path closes the form while it is still disabled; each failure path must
        ' restore Enabled and the cursor itself.
        Enabled = False
        Try
            'resize the image
            Dim strExt As String = ""
            Dim ImageType As eFileType
            If LocalFileName.ToLower.Contains(".pdf") Then
                ImageType = eFileType.PDF
                strExt = ".pdf"
            Else
            End If
            ' This check runs after the PDF one, so a name containing both ".pdf" and ".jpg" is
            ' treated as JPG; a name with neither stays at JPG, the enum's first member, with an
            ' empty extension.
            If LocalFileName.ToLower.Contains(".jpg") Then
                ImageType = eFileType.JPG
                strExt = ".jpg"
            Else
            End If

            ' JPGs are uploaded from a resized copy named after the row, e.g. InvoiceRowID 42
            ' gives ApplicationDataFolder & "42.jpg"; PDFs skip resizing and are uploaded from
            ' their own path.
            Dim strResizedFileName As String = If(ImageType = eFileType.JPG, ApplicationDataFolder & InvoiceRowID & strExt, LocalFileName)
            'the local scanned image has to be resized
            Status("Resizing Image")

            ' Success is signalled only by the string "OK"; any other result is shown as the error
            ' text.
            Dim strResult As String = If(ImageType = eFileType.JPG, My.Forms.frmCylavio.ResizeImage(LocalFileName, strResizedFileName, 1000, 1000, 70), "OK")
            If strResult = "OK" Then
                Dim fSize As Long = My.Computer.FileSystem.GetFileInfo(strResizedFileName).Length
                ' The limit applies to the file actually uploaded, so an unresized PDF over 300000
                ' bytes is refused too.
                If fSize <= MaxImageSize Then
                    'good we can save the image
                    Status("Uploading Image")
                    FileUpload(strResizedFileName, enumImageTypes.InvoiceUpload, False, InvoiceRowID)
                    Status("Invoice / Receipt Uploaded")

                    'delete the now uploaded file and the server local version
                    Try
                        ' Only the scan handler passes True, so browsed or dropped originals are
                        ' kept.
                        If DeleteLocal Then
                            File.Delete(LocalFileName)
                        End If
                        ' For a PDF the upload path is the user's own file, so only the JPG copy
                        ' is deleted here.
                        If ImageType <> eFileType.PDF Then
                            File.Delete(strResizedFileName)
                        End If
                    Catch ex As Exception

                    End Try
                    Cursor = Cursors.Default
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    Cursor = Cursors.Default
                    Enabled = True
                    ' 300000 / 1000 shows as "300k".
                    MsgBoxDX("Can not upload image since it is over " & MaxImageSize / 1000 & "k in size.", "File too large", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Else
                Cursor = Cursors.Default
                Enabled = True
                Status("Error resizing and uploading image")
                MsgBoxDX("ProcessImage: Error resizing image: " & strResult, "Error resizing image", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Status("")
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Enabled = True
            MsgBoxDX("ProcessImage: There was an error processing the image: " & ex.Message, "Error processing image", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Status("")
        End Try
    End Sub
    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan.Click

        ScanImage()
    End Sub
    Public Sub ScanImage()

        Try
            VSTwain1.StartDevice()
            VSTwain1.SelectSource()
            ' Start the scan session
            VSTwain1.ShowUI = False
            ' Do not use default scanning user interface
            VSTwain1.DisableAfterAcquire = True
            VSTwain1.MaxImages = 1

            ' Delete images from buffer after saving
            VSTwain1.AutoCleanBuffer = True

            VSTwain1.OpenDataSource()
            VSTwain1.UnitOfMeasure = UnitOfMeasure.Inches ' Set the unit of measure used for image dimensions to inches
            VSTwain1.PixelType = Vintasoft.Twain.PixelType.RGB  'Set the pixel type used for scanning to RGB
            VSTwain1.Resolution = 100   ' set the resolution too low and you get a vintasoft watermark between the two column messages
            VSTwain1.JpegQuality = 70   ' Set the percent of quality used while saving the image in the JPEG format

            If VSTwain1.FeederPresent Then    ' Scan all images in the document feeder
                VSTwain1.XferCount = -1
                ' Asks again until paper is loaded; Cancel closes the data source before leaving.
                While VSTwain1.FeederLoaded = False
                    If MsgBoxDX("Please insert paper in to the scanner then press OK", "Insert paper", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                        VSTwain1.CloseDataSource()
                        Exit Sub
                    End If
                End While
            End If
            VSTwain1.Acquire()
        Catch ex As TwainException
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub VsTwain1_ImageAcquired(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSTwain1.ImageAcquired
        Scanning = False
        If DemoMode Then Exit Sub
        Try
            'we scanned the image into the Twain buffer in position zero
            Dim ImageName As String = ApplicationDataFolder & InvoiceRowID & "-large.jpg"
            ' MaxImages is 1, so the only acquired image sits at buffer index 0.
            VSTwain1.SaveImage(0, ImageName)

            'upload it, then delete the local image
            ProcessImage(ImageName, True)

        Catch ex As ImagingException
            MsgBox(ex.Message)

        End Try
        Me.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

End Class
