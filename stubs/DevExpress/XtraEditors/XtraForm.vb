' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Global.System.Windows.Forms.Form

        Public Sub New()
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property BackgroundImageLayoutStore As Global.System.Windows.Forms.ImageLayout
        Public Property BackgroundImageStore As Global.System.Drawing.Image
        Public Property FormBorderEffect As Global.DevExpress.XtraEditors.FormBorderEffect
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()
    End Class

End Namespace
