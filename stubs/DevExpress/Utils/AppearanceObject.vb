' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class AppearanceObject

        Public Sub New()
        End Sub

        Public Property BackColor As Global.System.Drawing.Color
        Public Property BackColor2 As Global.System.Drawing.Color
        Public Property BorderColor As Global.System.Drawing.Color
        Public Property Font As Global.System.Drawing.Font
        Public Property ForeColor As Global.System.Drawing.Color
        Public Property GradientMode As Global.System.Drawing.Drawing2D.LinearGradientMode
        Public Property Image As Global.System.Drawing.Image
        Public Property ImageAlign As Global.System.Drawing.ContentAlignment
        Public ReadOnly Property Options As New Global.DevExpress.Utils.AppearanceObjectOptions()
        Public ReadOnly Property TextOptions As New Global.DevExpress.Utils.AppearanceObjectTextOptions()
    End Class

    Public Class AppearanceObjectOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class AppearanceObjectTextOptions
        Public Property HAlignment As Global.DevExpress.Utils.HorzAlignment
        Public Property VAlignment As Global.DevExpress.Utils.VertAlignment
        Public Property WordWrap As Global.DevExpress.Utils.WordWrap
    End Class

End Namespace
