' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSpreadsheet), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraSpreadsheet

    Public Class SpreadsheetControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property ActiveWorksheet As Global.DevExpress.Spreadsheet.Worksheet = New Global.DevExpress.Spreadsheet.Worksheet()
        Public Function BeginUpdate(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function EndUpdate(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property MenuManager As Object
        Public ReadOnly Property Options As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptions()
    End Class

    Public Class SpreadsheetControlOptions
        Public ReadOnly Property Export As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsExport()
        Public ReadOnly Property Import As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsImport()
    End Class

    Public Class SpreadsheetControlOptionsExport
        Public ReadOnly Property Csv As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsExportCsv()
        Public ReadOnly Property Txt As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsExportTxt()
    End Class

    Public Class SpreadsheetControlOptionsImport
        Public ReadOnly Property Csv As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsImportItem()
        Public Property ThrowExceptionOnInvalidDocument As Boolean
        Public ReadOnly Property Txt As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsImportItem()
    End Class

    Public Class SpreadsheetControlOptionsExportCsv
        Public Property Culture As Global.System.Globalization.CultureInfo
    End Class

    Public Class SpreadsheetControlOptionsExportTxt
        Public Property Culture As Global.System.Globalization.CultureInfo
        Public Property ValueSeparator As Object
    End Class

    Public Class SpreadsheetControlOptionsImportItem
        Public Property Culture As Global.System.Globalization.CultureInfo
    End Class

End Namespace
