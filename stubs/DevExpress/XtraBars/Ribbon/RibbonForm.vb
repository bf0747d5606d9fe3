' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Ribbon

    Public Class RibbonForm
        Inherits Global.DevExpress.XtraEditors.XtraForm

        Public Sub New()
        End Sub

        Public Property Ribbon As Global.DevExpress.XtraBars.Ribbon.RibbonControl
        Public Property StatusBar As Global.DevExpress.XtraBars.Ribbon.RibbonStatusBar
    End Class

End Namespace
