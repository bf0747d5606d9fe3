' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSpreadsheet.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraSpreadsheet.UI

    Public Class SpreadsheetBarController

        Public Sub New()
        End Sub

        Public ReadOnly Property BarItems As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.BarItem)
        Public Property Control As Global.DevExpress.XtraSpreadsheet.SpreadsheetControl
    End Class

End Namespace
