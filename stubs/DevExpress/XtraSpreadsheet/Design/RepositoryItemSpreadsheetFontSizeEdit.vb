' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSpreadsheet.Design), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraSpreadsheet.Design

    Public Class RepositoryItemSpreadsheetFontSizeEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Sub New()
        End Sub

        Public Property Control As Global.DevExpress.XtraSpreadsheet.SpreadsheetControl
    End Class

End Namespace
