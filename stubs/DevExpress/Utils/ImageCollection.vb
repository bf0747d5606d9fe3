' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' A list of images; ImageStream cuts a PNG strip into ImageSize-wide images.

Namespace DevExpress.Utils

    Public Class ImageCollection
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _stream As ImageCollectionStreamer
        Private _imageSize As New Global.System.Drawing.Size(16, 16)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Images As New ImageCollectionImages()

        Public Property ImageSize As Global.System.Drawing.Size
            Get
                Return _imageSize
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                _imageSize = value
                LoadStrip()
            End Set
        End Property

        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return _stream
            End Get
            Set(ByVal value As ImageCollectionStreamer)
                _stream = value
                LoadStrip()
            End Set
        End Property

        Private Sub LoadStrip()
            If _stream Is Nothing OrElse _stream.Data.Length = 0 Then Return
            Dim keys As New Global.System.Collections.Generic.List(Of String)(Images.Keys)
            Images.Clear()
            Using ms As New Global.System.IO.MemoryStream(_stream.Data)
                Using strip As New Global.System.Drawing.Bitmap(ms)
                    Dim w = Math.Max(1, _imageSize.Width)
                    Dim h = Math.Min(strip.Height, Math.Max(1, _imageSize.Height))
                    For x As Integer = 0 To strip.Width - w Step w
                        Images.Add(strip.Clone(New Global.System.Drawing.Rectangle(x, 0, w, h), strip.PixelFormat))
                    Next
                End Using
            End Using
            For i As Integer = 0 To Math.Min(keys.Count, Images.Count) - 1
                Images.SetKeyName(i, keys(i))
            Next
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class ImageCollectionImages
        Inherits DXCollection(Of Global.System.Drawing.Image)

        Friend ReadOnly Keys As New Global.System.Collections.Generic.List(Of String)

        Public Sub SetKeyName(ByVal index As Integer, ByVal name As String)
            While Keys.Count <= index
                Keys.Add("")
            End While
            Keys(index) = name
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Global.System.Drawing.Image
            Get
                Dim i = Keys.IndexOf(name)
                Return If(i >= 0 AndAlso i < Count, Me(i), Nothing)
            End Get
        End Property

    End Class

End Namespace
