' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Colours, font, image and text options of a control part. Setting a value switches its Use* option on, and
' Changed tells the owning control to show the new look.

Namespace DevExpress.Utils

    Public Class AppearanceObject

        Private _backColor As Global.System.Drawing.Color
        Private _backColor2 As Global.System.Drawing.Color
        Private _borderColor As Global.System.Drawing.Color
        Private _font As Global.System.Drawing.Font
        Private _foreColor As Global.System.Drawing.Color
        Private _image As Global.System.Drawing.Image

        Friend Event Changed As Global.System.EventHandler

        Public Sub New()
            Options = New AppearanceObjectOptions(Me)
            TextOptions = New AppearanceObjectTextOptions(Me)
        End Sub

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

        Public Property BackColor As Global.System.Drawing.Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                _backColor = value
                Options.UseBackColor = Not value.IsEmpty
            End Set
        End Property
        Public Property BackColor2 As Global.System.Drawing.Color
            Get
                Return _backColor2
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                _backColor2 = value
                OnChanged()
            End Set
        End Property
        Public Property BorderColor As Global.System.Drawing.Color
            Get
                Return _borderColor
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                _borderColor = value
                Options.UseBorderColor = Not value.IsEmpty
            End Set
        End Property
        ''' <summary>
        ''' Until a font is set, this returns Nothing in this stub, unlike DevExpress, which falls
        ''' back to a default font.
        ''' </summary>
        Public Property Font As Global.System.Drawing.Font
            Get
                Return _font
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                _font = value
                Options.UseFont = value IsNot Nothing
            End Set
        End Property
        Public Property ForeColor As Global.System.Drawing.Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                _foreColor = value
                Options.UseForeColor = Not value.IsEmpty
            End Set
        End Property
        Public Property GradientMode As Global.System.Drawing.Drawing2D.LinearGradientMode
        Public Property Image As Global.System.Drawing.Image
            Get
                Return _image
            End Get
            Set(ByVal value As Global.System.Drawing.Image)
                _image = value
                Options.UseImage = value IsNot Nothing
            End Set
        End Property
        Public Property ImageAlign As Global.System.Drawing.ContentAlignment
        Public ReadOnly Property Options As AppearanceObjectOptions
        Public ReadOnly Property TextOptions As AppearanceObjectTextOptions

        ' The horizontal alignment as a WinForms ContentAlignment (middle row), or fallback when none is set.
        Friend Function TextAlign(ByVal fallback As Global.System.Drawing.ContentAlignment) As Global.System.Drawing.ContentAlignment
            If Not Options.UseTextOptions Then Return fallback
            Dim top = TextOptions.VAlignment = VertAlignment.Top
            Select Case TextOptions.HAlignment
                Case HorzAlignment.Center : Return If(top, Global.System.Drawing.ContentAlignment.TopCenter, Global.System.Drawing.ContentAlignment.MiddleCenter)
                Case HorzAlignment.Far : Return If(top, Global.System.Drawing.ContentAlignment.TopRight, Global.System.Drawing.ContentAlignment.MiddleRight)
                Case HorzAlignment.Near : Return If(top, Global.System.Drawing.ContentAlignment.TopLeft, Global.System.Drawing.ContentAlignment.MiddleLeft)
            End Select
            Return fallback
        End Function
    End Class

    Public Class AppearanceObjectOptions
        Private ReadOnly _owner As AppearanceObject
        Private _useBackColor, _useBorderColor, _useFont, _useForeColor, _useImage, _useTextOptions As Boolean

        Public Sub New()
        End Sub

        Friend Sub New(ByVal owner As AppearanceObject)
            _owner = owner
        End Sub

        Friend Sub SetUse(ByRef flag As Boolean, ByVal value As Boolean)
            flag = value
            If _owner IsNot Nothing Then _owner.OnChanged()
        End Sub

        Public Property UseBackColor As Boolean
            Get
                Return _useBackColor
            End Get
            Set(ByVal value As Boolean)
                SetUse(_useBackColor, value)
            End Set
        End Property
        Public Property UseBorderColor As Boolean
            Get
                Return _useBorderColor
            End Get
            Set(ByVal value As Boolean)
                SetUse(_useBorderColor, value)
            End Set
        End Property
        Public Property UseFont As Boolean
            Get
                Return _useFont
            End Get
            Set(ByVal value As Boolean)
                SetUse(_useFont, value)
            End Set
        End Property
        Public Property UseForeColor As Boolean
            Get
                Return _useForeColor
            End Get
            Set(ByVal value As Boolean)
                SetUse(_useForeColor, value)
            End Set
        End Property
        Public Property UseImage As Boolean
            Get
                Return _useImage
            End Get
            Set(ByVal value As Boolean)
                SetUse(_useImage, value)
            End Set
        End Property
        Public Property UseTextOptions As Boolean
            Get
                Return _useTextOptions
            End Get
            Set(ByVal value As Boolean)
                SetUse(_useTextOptions, value)
            End Set
        End Property
    End Class

    Public Class AppearanceObjectTextOptions
        Private ReadOnly _owner As AppearanceObject
        Private _hAlignment As HorzAlignment
        ''' <summary>
        ''' This stub's VertAlignment has no Default member, so a new TextOptions starts at Center,
        ''' while DevExpress starts at VertAlignment.Default.
        ''' </summary>
        Private _vAlignment As VertAlignment
        Private _wordWrap As WordWrap

        Public Sub New()
        End Sub

        Friend Sub New(ByVal owner As AppearanceObject)
            _owner = owner
        End Sub

        Private Sub Notify()
            If _owner IsNot Nothing Then _owner.OnChanged()
        End Sub

        Public Property HAlignment As HorzAlignment
            Get
                Return _hAlignment
            End Get
            Set(ByVal value As HorzAlignment)
                _hAlignment = value
                Notify()
            End Set
        End Property
        Public Property VAlignment As VertAlignment
            Get
                Return _vAlignment
            End Get
            Set(ByVal value As VertAlignment)
                _vAlignment = value
                Notify()
            End Set
        End Property
        Public Property WordWrap As WordWrap
            Get
                Return _wordWrap
            End Get
            Set(ByVal value As WordWrap)
                _wordWrap = value
                Notify()
            End Set
        End Property
    End Class

End Namespace
