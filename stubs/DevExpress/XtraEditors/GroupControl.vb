' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class GroupControl
        Inherits Global.DevExpress.XtraEditors.PanelControl

        Public Sub New()
        End Sub

        Public ReadOnly Property AppearanceCaption As New Global.DevExpress.Utils.AppearanceObject()
        Public Property CaptionImage As Global.System.Drawing.Image
        Public Property CaptionLocation As Global.DevExpress.Utils.Locations
    End Class

End Namespace
