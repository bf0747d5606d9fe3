' Stand-in for the DevExpress WinForms suite (DevExpress.Spreadsheet), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Spreadsheet

    Public Enum SpreadsheetFontStyle
        [Regular]
        [Bold]
    End Enum

End Namespace
