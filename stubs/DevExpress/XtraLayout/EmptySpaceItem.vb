' Stand-in for the DevExpress WinForms suite (DevExpress.XtraLayout), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraLayout

    Public Class EmptySpaceItem
        Inherits Global.DevExpress.XtraLayout.BaseLayoutItem

        Public Sub New()
        End Sub

    End Class

End Namespace
