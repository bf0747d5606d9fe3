' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A panel with a caption bar (at the top, or down the left side with CaptionLocation Left) showing Text and
' CaptionImage; docked children fill the area beside the caption.

Namespace DevExpress.XtraEditors

    Public Class GroupControl
        Inherits Global.DevExpress.XtraEditors.PanelControl

        Private _captionImage As Global.System.Drawing.Image
        Private _captionLocation As Global.DevExpress.Utils.Locations = Global.DevExpress.Utils.Locations.Top

        Public Sub New()
            AddHandler AppearanceCaption.Changed, Sub(s, e) Invalidate()
        End Sub

        Public ReadOnly Property AppearanceCaption As New Global.DevExpress.Utils.AppearanceObject()
        Public Property CaptionImage As Global.System.Drawing.Image
            Get
                Return _captionImage
            End Get
            Set(ByVal value As Global.System.Drawing.Image)
                _captionImage = value
                RefreshCaption()
            End Set
        End Property
        Public Property CaptionLocation As Global.DevExpress.Utils.Locations
            Get
                Return _captionLocation
            End Get
            Set(ByVal value As Global.DevExpress.Utils.Locations)
                _captionLocation = value
                RefreshCaption()
            End Set
        End Property

        <Global.System.ComponentModel.Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Private Sub RefreshCaption()
            PerformLayout()
            Invalidate()
        End Sub

        Private ReadOnly Property CaptionFont As Global.System.Drawing.Font
            Get
                Return If(AppearanceCaption.Options.UseFont AndAlso AppearanceCaption.Font IsNot Nothing, AppearanceCaption.Font, New Global.System.Drawing.Font(Font, Global.System.Drawing.FontStyle.Bold))
            End Get
        End Property

        Private ReadOnly Property CaptionSize As Integer
            Get
                Return Math.Max(CaptionFont.Height + 6, If(_captionImage IsNot Nothing, _captionImage.Height + 4, 0))
            End Get
        End Property

        Private ReadOnly Property CaptionBounds As Global.System.Drawing.Rectangle
            Get
                ' Only Left gets its own bar; Right, Bottom and any other value all put the
                ' caption at the top. DevExpress draws the caption along whichever edge
                ' CaptionLocation names.
                If _captionLocation = Global.DevExpress.Utils.Locations.Left Then Return New Global.System.Drawing.Rectangle(0, 0, CaptionSize, ClientSize.Height)
                Return New Global.System.Drawing.Rectangle(0, 0, ClientSize.Width, CaptionSize)
            End Get
        End Property

        ' Docked children fill the area beside the caption.
        Public Overrides ReadOnly Property DisplayRectangle As Global.System.Drawing.Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Dim c = CaptionSize
                If _captionLocation = Global.DevExpress.Utils.Locations.Left Then Return New Global.System.Drawing.Rectangle(r.X + c, r.Y, Math.Max(0, r.Width - c), r.Height)
                Return New Global.System.Drawing.Rectangle(r.X, r.Y + c, r.Width, Math.Max(0, r.Height - c))
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As Global.System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim bar = CaptionBounds
            Dim back = If(AppearanceCaption.Options.UseBackColor, AppearanceCaption.BackColor, Global.System.Windows.Forms.ControlPaint.Dark(BackColor, 0.05F))
            Using brush As New Global.System.Drawing.SolidBrush(back)
                e.Graphics.FillRectangle(brush, bar)
            End Using
            Dim fore = If(AppearanceCaption.Options.UseForeColor, AppearanceCaption.ForeColor, ForeColor)
            Dim flags = Global.System.Windows.Forms.TextFormatFlags.VerticalCenter Or Global.System.Windows.Forms.TextFormatFlags.EndEllipsis Or Global.System.Windows.Forms.TextFormatFlags.NoPrefix
            If AppearanceCaption.Options.UseTextOptions Then
                Select Case AppearanceCaption.TextOptions.HAlignment
                    Case Global.DevExpress.Utils.HorzAlignment.Center : flags = flags Or Global.System.Windows.Forms.TextFormatFlags.HorizontalCenter
                    Case Global.DevExpress.Utils.HorzAlignment.Far : flags = flags Or Global.System.Windows.Forms.TextFormatFlags.Right
                End Select
            End If
            If _captionLocation = Global.DevExpress.Utils.Locations.Left Then
                ' Text runs upwards along the left edge.
                Dim state = e.Graphics.Save()
                e.Graphics.TranslateTransform(0, bar.Height)
                e.Graphics.RotateTransform(-90)
                Dim x = 4
                If _captionImage IsNot Nothing Then
                    e.Graphics.DrawImage(_captionImage, x, (bar.Width - _captionImage.Height) \ 2, _captionImage.Width, _captionImage.Height)
                    x += _captionImage.Width + 4
                End If
                Global.System.Windows.Forms.TextRenderer.DrawText(e.Graphics, Text, CaptionFont, New Global.System.Drawing.Rectangle(x, 0, Math.Max(0, bar.Height - x - 4), bar.Width), fore, flags)
                e.Graphics.Restore(state)
            Else
                Dim x = 4
                If _captionImage IsNot Nothing Then
                    e.Graphics.DrawImage(_captionImage, x, (bar.Height - _captionImage.Height) \ 2, _captionImage.Width, _captionImage.Height)
                    x += _captionImage.Width + 4
                End If
                Global.System.Windows.Forms.TextRenderer.DrawText(e.Graphics, Text, CaptionFont, New Global.System.Drawing.Rectangle(x, 0, Math.Max(0, bar.Width - x - 4), bar.Height), fore, flags)
            End If
        End Sub
    End Class

End Namespace
