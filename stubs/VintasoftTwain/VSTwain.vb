' Stands in for Vintasoft.Twain.VSTwain (VintaSoft's TWAIN scanning component). A scanner is a device that is not
' here, so the source is an image file the user picks when selecting the source (a blank page when none is picked):
' the source is a feeder holding that one page, and acquiring it puts the page in the image buffer and raises
' ImageAcquired; SaveImage writes a buffered image to a file.

Namespace Vintasoft.Twain

    Public Class VSTwain
        Inherits Component

        Public Event ImageAcquired As EventHandler

        Public Property ShowUI As Boolean
        Public Property DisableAfterAcquire As Boolean
        ''' <summary>How many images the buffer holds; the oldest goes when it is full. 0 means no limit.</summary>
        Public Property MaxImages As Integer
        ''' <summary>True removes an image from the buffer once it is saved.</summary>
        Public Property AutoCleanBuffer As Boolean
        Public Property UnitOfMeasure As UnitOfMeasure
        Public Property PixelType As PixelType
        Public Property Resolution As Single = 100
        Public Property JpegQuality As Integer = 90
        ''' <summary>How many pages one Acquire takes; -1 takes all pages loaded.</summary>
        Public Property XferCount As Integer = -1

        Private _started As Boolean
        Private _sourceSelected As Boolean
        Private _sourceOpen As Boolean
        Private _sourceFile As String
        Private _pageLoaded As Boolean
        Private ReadOnly _buffer As New List(Of Bitmap)

        ' US Letter, the page a blank scan gives.
        Private Const PageWidthInches As Single = 8.5F
        Private Const PageHeightInches As Single = 11.0F

        Public ReadOnly Property FeederPresent As Boolean
            Get
                Return _sourceOpen
            End Get
        End Property

        Public ReadOnly Property FeederLoaded As Boolean
            Get
                Return _sourceOpen AndAlso _pageLoaded
            End Get
        End Property

        Public Sub StartDevice()
            _started = True
        End Sub

        ''' <summary>Lets the user pick the image file to scan; no file picked gives a blank page.</summary>
        Public Sub SelectSource()
            If Not _started Then Throw New TwainException("The device is not started.")
            Using dlg As New OpenFileDialog()
                dlg.Title = "Select the page to scan"
                dlg.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif;*.tif;*.tiff|All files|*.*"
                _sourceFile = If(dlg.ShowDialog() = DialogResult.OK, dlg.FileName, Nothing)
            End Using
            _sourceSelected = True
        End Sub

        Public Sub OpenDataSource()
            If Not _sourceSelected Then Throw New TwainException("No source is selected.")
            If _sourceFile IsNot Nothing AndAlso Not IO.File.Exists(_sourceFile) Then Throw New TwainException("The source " & _sourceFile & " is not there.")
            _sourceOpen = True
            _pageLoaded = True
        End Sub

        Public Sub CloseDataSource()
            _sourceOpen = False
        End Sub

        Public Sub Acquire()
            If Not _sourceOpen Then Throw New TwainException("The data source is not open.")
            If XferCount = 0 OrElse Not _pageLoaded Then Throw New TwainException("There is no page to acquire.")
            Dim page As Bitmap
            Try
                page = ScanPage()
            Catch ex As Exception
                Throw New TwainException("The page could not be read: " & ex.Message)
            End Try
            _pageLoaded = False
            If MaxImages > 0 AndAlso _buffer.Count >= MaxImages Then
                _buffer(0).Dispose()
                _buffer.RemoveAt(0)
            End If
            _buffer.Add(page)
            If DisableAfterAcquire Then CloseDataSource()
            RaiseEvent ImageAcquired(Me, EventArgs.Empty)
        End Sub

        ' The picked file as a 24-bit RGB image at the set resolution, or a white page.
        Private Function ScanPage() As Bitmap
            Dim dpi As Single = If(Resolution > 0, Resolution, 100)
            Dim page As Bitmap
            If _sourceFile Is Nothing Then
                page = New Bitmap(CInt(PageWidthInches * dpi), CInt(PageHeightInches * dpi), PixelFormat.Format24bppRgb)
                Using g As Graphics = Graphics.FromImage(page)
                    g.Clear(Color.White)
                End Using
            Else
                Using source As Image = Image.FromFile(_sourceFile)
                    page = New Bitmap(source.Width, source.Height, PixelFormat.Format24bppRgb)
                    Using g As Graphics = Graphics.FromImage(page)
                        g.Clear(Color.White)
                        g.DrawImage(source, 0, 0, source.Width, source.Height)
                    End Using
                End Using
            End If
            page.SetResolution(dpi, dpi)
            Return page
        End Function

        ''' <summary>Saves the buffered image at index to path, as JPEG unless the extension names another format.</summary>
        Public Sub SaveImage(ByVal index As Integer, ByVal path As String)
            If index < 0 OrElse index >= _buffer.Count Then Throw New ImagingException("There is no image " & index & " in the buffer.", Nothing)
            Dim img As Bitmap = _buffer(index)
            Try
                Select Case IO.Path.GetExtension(path).ToLowerInvariant()
                    Case ".png" : img.Save(path, ImageFormat.Png)
                    Case ".bmp" : img.Save(path, ImageFormat.Bmp)
                    Case ".gif" : img.Save(path, ImageFormat.Gif)
                    Case ".tif", ".tiff" : img.Save(path, ImageFormat.Tiff)
                    Case Else
                        Dim jpeg As ImageCodecInfo = Array.Find(ImageCodecInfo.GetImageEncoders(), Function(c) c.FormatID = ImageFormat.Jpeg.Guid)
                        Using params As New EncoderParameters(1)
                            params.Param(0) = New EncoderParameter(Encoder.Quality, CLng(JpegQuality))
                            img.Save(path, jpeg, params)
                        End Using
                End Select
            Catch ex As Exception
                Throw New ImagingException("The image could not be saved to " & path & ": " & ex.Message, ex)
            End Try
            If AutoCleanBuffer Then
                _buffer.RemoveAt(index)
                img.Dispose()
            End If
        End Sub

    End Class

End Namespace
