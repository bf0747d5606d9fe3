' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A push button showing its text and image (placed by ImageLocation) with its Appearance.

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Derives from the WinForms Button, so Button members such as FlatStyle and ImageAlign exist
    ''' here; the DevExpress SimpleButton is not a WinForms Button.
    ''' </summary>
    Public Class SimpleButton
        Inherits Global.System.Windows.Forms.Button
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _imageLocation As ImageLocation
        Private _allowFocus As Boolean = True
        Private _buttonStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles

        Public Sub New()
            TextImageRelation = Global.System.Windows.Forms.TextImageRelation.ImageBeforeText
            AddHandler Appearance.Changed, Sub(s, e) ApplyAppearance()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowFocus As Boolean
            Get
                Return _allowFocus
            End Get
            Set(ByVal value As Boolean)
                _allowFocus = value
                SetStyle(Global.System.Windows.Forms.ControlStyles.Selectable, value)
                TabStop = value
            End Set
        End Property
        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property ButtonStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _buttonStyle
            End Get
            Set(ByVal value As Global.DevExpress.XtraEditors.Controls.BorderStyles)
                _buttonStyle = value
                FlatStyle = If(value = Global.DevExpress.XtraEditors.Controls.BorderStyles.Default, Global.System.Windows.Forms.FlatStyle.Standard, Global.System.Windows.Forms.FlatStyle.Flat)
                FlatAppearance.BorderSize = If(value = Global.DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, 0, 1)
            End Set
        End Property
        Public Property ImageLocation As Global.DevExpress.XtraEditors.ImageLocation
            Get
                Return _imageLocation
            End Get
            Set(ByVal value As Global.DevExpress.XtraEditors.ImageLocation)
                _imageLocation = value
                Select Case value
                    Case ImageLocation.MiddleCenter
                        ImageAlign = Global.System.Drawing.ContentAlignment.MiddleCenter
                        TextImageRelation = Global.System.Windows.Forms.TextImageRelation.Overlay
                    Case ImageLocation.TopCenter
                        ImageAlign = Global.System.Drawing.ContentAlignment.TopCenter
                        TextAlign = Global.System.Drawing.ContentAlignment.BottomCenter
                        TextImageRelation = Global.System.Windows.Forms.TextImageRelation.ImageAboveText
                    ' Every other location, MiddleRight included, puts the image left of the text
                    ' here; DevExpress places the image where the value says.
                    Case Else
                        ImageAlign = Global.System.Drawing.ContentAlignment.MiddleLeft
                        TextImageRelation = Global.System.Windows.Forms.TextImageRelation.ImageBeforeText
                End Select
            End Set
        End Property
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property ShowFocusRectangle As Global.DevExpress.Utils.DefaultBoolean
        Public Property StyleController As Object
        Public Property SuperTip As Global.DevExpress.Utils.SuperToolTip
        ''' <summary>
        ''' ToolTip, ToolTipTitle and SuperTip are only stored, so no tooltip appears on hover here,
        ''' unlike in DevExpress.
        ''' </summary>
        Public Property ToolTip As String = ""
        Public Property ToolTipIconType As Global.DevExpress.Utils.ToolTipIconType
        Public Property ToolTipTitle As String = ""

        Private Sub ApplyAppearance()
            Dim a = Appearance
            If a.Options.UseFont AndAlso a.Font IsNot Nothing Then Font = a.Font
            If a.Options.UseForeColor Then ForeColor = a.ForeColor
            If a.Options.UseBackColor Then
                BackColor = a.BackColor
                UseVisualStyleBackColor = False
            End If
            If a.Options.UseBorderColor AndAlso a.BorderColor.A = 255 Then
                FlatStyle = Global.System.Windows.Forms.FlatStyle.Flat
                FlatAppearance.BorderColor = a.BorderColor
            End If
            If a.Options.UseTextOptions AndAlso _imageLocation <> ImageLocation.TopCenter Then TextAlign = a.TextAlign(Global.System.Drawing.ContentAlignment.MiddleCenter)
        End Sub
    End Class

End Namespace
