' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSpreadsheet.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraSpreadsheet.UI

    Public Class CellsRibbonPageGroup
        Inherits Global.DevExpress.XtraBars.Ribbon.RibbonPageGroup

        Public Sub New()
        End Sub

    End Class

End Namespace
