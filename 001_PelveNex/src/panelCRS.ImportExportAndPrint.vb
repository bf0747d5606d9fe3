' Loads a comma-separated file into a one-table DataSet, and handles the panel's buttons for
' printing and exporting its two booking grids and opening help pages. The import takes its column
' names from the first row and stores every cell as a string. Each export writes an xlsx file with
' a fixed name to the user's desktop and then opens it with the program associated with that file
' type. Picking an email template moves the template binding source to the matching record.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.Data
Imports System.Environment
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid

Partial Public Class panelCRS
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Import From CSV"

    ''' <summary>
    ''' Returns Nothing for an empty file name and throws if the file does not exist. The first row
    ''' defines the columns, and each later row fills them by position.
    ''' </summary>
    Public Function CreateImportDataSet(FileName As String, TableName As String) As DataSet
        If FileName = "" Then Return Nothing
        If Not File.Exists(FileName) Then
            Throw New Exception("File not found")
        End If

        Dim iFLS As DataSet = New DataSet
        Dim allData As String() = Nothing
        Dim InputTable As DataTable = New DataTable
        InputTable.TableName = TableName
        Dim separator As String = ","

        Using MyFile As New Microsoft.VisualBasic.FileIO.TextFieldParser(FileName)
            MyFile.SetDelimiters(separator)
            Dim firstLine As Boolean = True

            Do While Not MyFile.EndOfData
                allData = MyFile.ReadFields()

                'get fields and create tables etc
                If firstLine Then
                    ' Adding a second column with the same header name throws, so header names
                    ' must be distinct.
                    For Each field As String In allData
                        If String.IsNullOrEmpty(field) Then
                            Throw New Exception("Empty field name found in first row.")
                        End If
                        InputTable.Columns.Add(New DataColumn(field, Type.GetType("System.String")))
                    Next
                    firstLine = False

                    'or fill data...
                Else
                    Dim InputRow As DataRow = InputTable.NewRow()
                    Dim rowIndex As Integer = 0
                    ' Values are placed by position. For example, header "A,B,C" and the line
                    ' "1,,3" give A="1", B="", C="3". A shorter line leaves its remaining columns
                    ' as DBNull.
                    For Each value As String In allData
                        Dim thisValue As String = value
                        ' Turns any Nothing field into an empty string, so supplied cells never
                        ' hold Nothing.
                        If String.IsNullOrEmpty(thisValue) Then thisValue = ""

                        InputRow(rowIndex) = thisValue
                        rowIndex += 1
                    Next
                    InputTable.Rows.Add(InputRow)

                End If

            Loop
            ' The table is added only after every line is read. An empty file yields a table with
            ' no columns or rows.
            iFLS.Tables.Add(InputTable)
        End Using
        Return iFLS
    End Function

#End Region

#Region "Button Functions"

    Private Sub btnPrintCRS_Click(sender As Object, e As System.EventArgs) Handles btnPrintCRS.Click
        GridViewCRSAdminBookings.ShowPrintPreview()
    End Sub

    Private Sub btnExportCRS_Click(sender As Object, e As System.EventArgs) Handles btnExportCRS.Click
        ' The file name is fixed, so every export targets the same desktop path.
        Dim ExportFile As String = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "/CRSExport.xlsx"
        GridViewCRSAdminBookings.Export(DevExpress.XtraPrinting.ExportTarget.Xlsx, ExportFile)
        ' Process.Start with a document path opens it in the program associated with .xlsx.
        System.Diagnostics.Process.Start(ExportFile)
    End Sub

    Private Sub btnPrintPacklate_Click(sender As Object, e As System.EventArgs) Handles btnPrintPacklate.Click
        GridViewPacklate.ShowPrintPreview()
    End Sub

    Private Sub btnExportPacklate_Click(sender As Object, e As System.EventArgs) Handles btnExportPacklate.Click
        Dim ExportFile As String = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "/Direct Bookings.xlsx"
        GridViewPacklate.Export(DevExpress.XtraPrinting.ExportTarget.Xlsx, ExportFile)
        System.Diagnostics.Process.Start(ExportFile)
    End Sub

    Private Sub hlConfBooking_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles hlConfBooking.OpenLink
        System.Diagnostics.Process.Start("http://www.rentalvendor.example/CRS/BookingsUploadForm.aspx")
    End Sub

    Private Sub btnWhatIsReservationExchange_Click(sender As Object, e As System.EventArgs) Handles btnWhatIsReservationExchange.Click
        System.Diagnostics.Process.Start("http://www.rentalvendor.example/CRS/WhatIsRentalExchange.aspx")
    End Sub

#End Region

#Region "Functions"

    Private Sub gleEmailTemplate_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles gleEmailTemplate.EditValueChanged
        Try
            ' Uses the chosen lookup value as an ID and moves the binding source to the template
            ' row whose ID column matches it.
            BSEmailTemplates.Position = BSEmailTemplates.Find("ID", gleEmailTemplate.EditValue)
        Catch ex As Exception

        End Try
    End Sub

#End Region


End Class
