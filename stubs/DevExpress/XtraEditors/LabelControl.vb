' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A label drawing its text with its Appearance (font, colours, alignment, image). It sizes itself to its text
' unless AutoSizeMode is None or Vertical; with AllowHtmlString the text's tags are left out of what is drawn.

Namespace DevExpress.XtraEditors

    Public Class LabelControl
        Inherits Global.System.Windows.Forms.Label
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _autoSizeMode As LabelAutoSizeMode
        Private _allowHtml As Boolean

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub(s, e) ApplyAppearance()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowHtmlString As Boolean
            Get
                Return _allowHtml
            End Get
            Set(ByVal value As Boolean)
                _allowHtml = value
                Invalidate()
            End Set
        End Property
        Public Property AllowHtmlTextInToolTip As Global.DevExpress.Utils.DefaultBoolean
        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property AutoSizeMode As Global.DevExpress.XtraEditors.LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(ByVal value As Global.DevExpress.XtraEditors.LabelAutoSizeMode)
                _autoSizeMode = value
                ' Vertical turns AutoSize off here, so the label keeps its size however much the
                ' text wraps. In DevExpress, Vertical keeps the width and grows the height to fit
                ' the wrapped text.
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
            End Set
        End Property
        Public Shadows Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return If(MyBase.BorderStyle = Global.System.Windows.Forms.BorderStyle.None, Global.DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, Global.DevExpress.XtraEditors.Controls.BorderStyles.Simple)
            End Get
            Set(ByVal value As Global.DevExpress.XtraEditors.Controls.BorderStyles)
                MyBase.BorderStyle = If(value = Global.DevExpress.XtraEditors.Controls.BorderStyles.NoBorder OrElse value = Global.DevExpress.XtraEditors.Controls.BorderStyles.Default, Global.System.Windows.Forms.BorderStyle.None, Global.System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Property ImageAlignToText As Global.DevExpress.XtraEditors.ImageAlignToText
        Public Property LineOrientation As Global.DevExpress.XtraEditors.LabelLineOrientation
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property StyleController As Object
        Public Property SuperTip As Global.DevExpress.Utils.SuperToolTip

        Private Sub ApplyAppearance()
            Dim a = Appearance
            If a.Options.UseFont AndAlso a.Font IsNot Nothing Then Font = a.Font
            If a.Options.UseForeColor Then ForeColor = a.ForeColor
            If a.Options.UseBackColor Then BackColor = a.BackColor
            TextAlign = a.TextAlign(If(a.TextOptions.VAlignment = Global.DevExpress.Utils.VertAlignment.Top, Global.System.Drawing.ContentAlignment.TopLeft, Global.System.Drawing.ContentAlignment.MiddleLeft))
            If a.Options.UseImage OrElse a.Image IsNot Nothing Then
                Image = a.Image
                ImageAlign = If(ImageAlignToText = ImageAlignToText.RightBottom, Global.System.Drawing.ContentAlignment.BottomRight, Global.System.Drawing.ContentAlignment.MiddleLeft)
            End If
            Invalidate()
        End Sub

        ' The text without its html tags when AllowHtmlString is on.
        Private Function ShownText() As String
            ' With AllowHtmlString, this stub strips all tags and turns only br into a line break,
            ' so bold, colour, size and similar tags change nothing on screen. DevExpress renders
            ' those tags as formatting.
            If Not _allowHtml OrElse Text Is Nothing OrElse Not Text.Contains("<") Then Return Text
            Dim plain = Global.System.Text.RegularExpressions.Regex.Replace(Text, "<br\s*/?>", Global.System.Environment.NewLine, Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Return Global.System.Text.RegularExpressions.Regex.Replace(plain, "<[^>]*>", "")
        End Function

        Public Overrides Function GetPreferredSize(ByVal proposedSize As Global.System.Drawing.Size) As Global.System.Drawing.Size
            Dim size = MyBase.GetPreferredSize(proposedSize)
            If ShownText() = Text Then Return size
            Dim measured = Global.System.Windows.Forms.TextRenderer.MeasureText(ShownText(), Font)
            Return New Global.System.Drawing.Size(measured.Width + Padding.Horizontal + If(Image IsNot Nothing, Image.Width + 4, 0), Math.Max(measured.Height, If(Image IsNot Nothing, Image.Height, 0)) + Padding.Vertical)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As Global.System.Windows.Forms.PaintEventArgs)
            If ShownText() = Text Then
                MyBase.OnPaint(e)
                Return
            End If
            Dim bounds = ClientRectangle
            If Image IsNot Nothing Then
                e.Graphics.DrawImage(Image, 0, (Height - Image.Height) \ 2)
                bounds = New Global.System.Drawing.Rectangle(Image.Width + 4, 0, Math.Max(0, Width - Image.Width - 4), Height)
            End If
            Dim flags = Global.System.Windows.Forms.TextFormatFlags.WordBreak
            Select Case TextAlign
                Case Global.System.Drawing.ContentAlignment.MiddleCenter, Global.System.Drawing.ContentAlignment.TopCenter : flags = flags Or Global.System.Windows.Forms.TextFormatFlags.HorizontalCenter
                Case Global.System.Drawing.ContentAlignment.MiddleRight, Global.System.Drawing.ContentAlignment.TopRight : flags = flags Or Global.System.Windows.Forms.TextFormatFlags.Right
            End Select
            Global.System.Windows.Forms.TextRenderer.DrawText(e.Graphics, ShownText(), Font, bounds, If(Enabled, ForeColor, Global.System.Drawing.SystemColors.GrayText), flags)
        End Sub
    End Class

End Namespace
