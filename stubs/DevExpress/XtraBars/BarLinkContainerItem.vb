' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Class BarLinkContainerItem
        Inherits Global.DevExpress.XtraBars.BarItem

        Public Sub New()
        End Sub

    End Class

End Namespace
