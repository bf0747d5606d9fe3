' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A form whose Appearance sets its colours and font.

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Global.System.Windows.Forms.Form

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) ApplyAppearance(Me, Appearance)
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property BackgroundImageLayoutStore As Global.System.Windows.Forms.ImageLayout
        Public Property BackgroundImageStore As Global.System.Drawing.Image
        ''' <summary>
        ''' XtraForm only stores this and draws no border shadow or glow, as DevExpress forms do.
        ''' </summary>
        Public Property FormBorderEffect As Global.DevExpress.XtraEditors.FormBorderEffect
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()

        Friend Shared Sub ApplyAppearance(ByVal control As Global.System.Windows.Forms.Control, ByVal a As Global.DevExpress.Utils.AppearanceObject)
            If a.Options.UseBackColor AndAlso a.BackColor.A > 0 Then control.BackColor = a.BackColor
            If a.Options.UseForeColor Then control.ForeColor = a.ForeColor
            If a.Options.UseFont AndAlso a.Font IsNot Nothing Then control.Font = a.Font
        End Sub
    End Class

End Namespace
