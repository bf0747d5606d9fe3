' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A panel laying out its child controls (WinForms docking/anchoring), with a border, its Appearance's
' background (a gradient when BackColor2 is set) and an optional ContentImage.

Namespace DevExpress.XtraEditors

    Public Class PanelControl
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _borderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Private _contentImage As Global.System.Drawing.Image
        Private _contentImageAlignment As Global.System.Drawing.ContentAlignment = Global.System.Drawing.ContentAlignment.MiddleCenter

        Public Sub New()
            SetStyle(Global.System.Windows.Forms.ControlStyles.ResizeRedraw Or Global.System.Windows.Forms.ControlStyles.OptimizedDoubleBuffer, True)
            MyBase.BorderStyle = Global.System.Windows.Forms.BorderStyle.FixedSingle
            AddHandler Appearance.Changed, Sub(s, e) ApplyAppearance()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Shadows Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(ByVal value As Global.DevExpress.XtraEditors.Controls.BorderStyles)
                _borderStyle = value
                ' Every style but NoBorder draws the same single-line border in this stub, while
                ' DevExpress draws each BorderStyles value, such as Simple, Flat or Style3D, its
                ' own way.
                MyBase.BorderStyle = If(value = Global.DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, Global.System.Windows.Forms.BorderStyle.None, Global.System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Property ContentImage As Global.System.Drawing.Image
            Get
                Return _contentImage
            End Get
            Set(ByVal value As Global.System.Drawing.Image)
                _contentImage = value
                Invalidate()
            End Set
        End Property
        Public Property ContentImageAlignment As Global.System.Drawing.ContentAlignment
            Get
                Return _contentImageAlignment
            End Get
            Set(ByVal value As Global.System.Drawing.ContentAlignment)
                _contentImageAlignment = value
                Invalidate()
            End Set
        End Property
        ''' <summary>
        ''' This look-and-feel object is kept but never read in this stub, so skin and style
        ''' settings leave the panel's painting unchanged, unlike DevExpress, which paints the panel
        ''' by them.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()

        Private Sub ApplyAppearance()
            Dim a = Appearance
            If a.Options.UseBackColor AndAlso a.BackColor.A > 0 Then
                BackColor = a.BackColor
            ElseIf Not a.Options.UseBackColor Then
                ResetBackColor()
            End If
            If a.Options.UseForeColor Then ForeColor = a.ForeColor
            If a.Options.UseFont AndAlso a.Font IsNot Nothing Then Font = a.Font
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As Global.System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Dim a = Appearance
            If a.Options.UseBackColor AndAlso Not a.BackColor2.IsEmpty AndAlso a.BackColor.A > 0 AndAlso ClientRectangle.Width > 0 AndAlso ClientRectangle.Height > 0 Then
                Using brush As New Global.System.Drawing.Drawing2D.LinearGradientBrush(ClientRectangle, a.BackColor, a.BackColor2, a.GradientMode)
                    e.Graphics.FillRectangle(brush, ClientRectangle)
                End Using
            End If
            If a.Options.UseImage AndAlso a.Image IsNot Nothing Then e.Graphics.DrawImage(a.Image, 0, 0, a.Image.Width, a.Image.Height)
            If _contentImage IsNot Nothing Then
                Dim size = _contentImage.Size
                Dim x As Integer, y As Integer
                Select Case _contentImageAlignment
                    Case Global.System.Drawing.ContentAlignment.TopLeft, Global.System.Drawing.ContentAlignment.MiddleLeft, Global.System.Drawing.ContentAlignment.BottomLeft : x = 0
                    Case Global.System.Drawing.ContentAlignment.TopRight, Global.System.Drawing.ContentAlignment.MiddleRight, Global.System.Drawing.ContentAlignment.BottomRight : x = ClientSize.Width - size.Width
                    Case Else : x = (ClientSize.Width - size.Width) \ 2
                End Select
                Select Case _contentImageAlignment
                    Case Global.System.Drawing.ContentAlignment.TopLeft, Global.System.Drawing.ContentAlignment.TopCenter, Global.System.Drawing.ContentAlignment.TopRight : y = 0
                    Case Global.System.Drawing.ContentAlignment.BottomLeft, Global.System.Drawing.ContentAlignment.BottomCenter, Global.System.Drawing.ContentAlignment.BottomRight : y = ClientSize.Height - size.Height
                    Case Else : y = (ClientSize.Height - size.Height) \ 2
                End Select
                e.Graphics.DrawImage(_contentImage, x, y, size.Width, size.Height)
            End If
        End Sub
    End Class

End Namespace
