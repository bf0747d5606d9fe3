' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.WinExplorer), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.WinExplorer

    Public Class WinExplorerView
        Inherits Global.DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New()
        End Sub

    End Class

End Namespace
