' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSpreadsheet.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraSpreadsheet.UI

    Public Class SpreadsheetCommandBarCheckItem
        Inherits Global.DevExpress.XtraBars.BarCheckItem

        Public Sub New()
        End Sub

        Public Property CheckBoxVisibility As Global.DevExpress.XtraBars.CheckBoxVisibility
    End Class

End Namespace
