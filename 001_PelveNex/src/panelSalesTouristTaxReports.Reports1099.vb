' Loads, edits, filters, totals and prints the yearly 1099 and 1042 rows in a grid, and fills the
' 1042 or 1099 report layouts with the selected rows and the company details from GetMCDetails.
' All of this shares dsProperties, bound through BSProperties to GridView1099Report. Edited
' override amounts are saved before each reload and each print, so pending edits are neither lost
' nor left out of the printout. Before printing, the grid selection is copied into each row's
' Selected column, because the report receives the whole dataset. Changing tabs loads owner 1099
' settings on entering the settings page and saves them on entering the reports page.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing
Imports WinFormHtmlEditor
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler.Outlook
Imports DevExpress.XtraScheduler
Imports System.Drawing.Printing
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraSpreadsheet
Imports PelveNex.General
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Partial Public Class panelSalesTouristTaxReports
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnPrintSalesTax_Click(sender As Object, e As EventArgs) Handles btnPrintSalesTax.Click
        PrintSalesTax()
    End Sub

    Private Sub btnRefreshOtherTax_Click(sender As Object, e As EventArgs) Handles btnRefreshOtherTax.Click
        GetOtherTax()
    End Sub

    Private Sub btnPrintOtherTax_Click(sender As Object, e As EventArgs) Handles btnPrintOtherTax.Click
        PrintOtherTax()
    End Sub

    Private Sub tabTax_Click(sender As Object, e As EventArgs) Handles tabTax.Click
    End Sub

    ''' <summary>
    ''' Entering the settings page loads the stored settings, and returning to the reports page
    ''' saves them, so edits made on the settings page are stored when the user leaves it.
    ''' </summary>
    Private Sub Tab1099sand1042s_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles Tab1099sand1042s.SelectedPageChanged
        If e.Page Is tb1099Settings Then
            GetOwner1099Settings()
        End If
        If e.Page Is tb1099Reports Then
            SaveOwner1099Settings()
        End If
    End Sub
    Private Sub btnLoad1099Reports_Click(sender As Object, e As EventArgs) Handles btnLoad1099Reports.Click
        Try
            ' Edits are saved first, because the next lines replace dsProperties and any unsaved
            ' override amounts would be dropped.
            Save1099OverrideAmounts()
            Cursor = Cursors.WaitCursor
            ' The year comes from cmb1099Year through CInt, so an empty or non-numeric value
            ' throws and ends up in the Catch below.
            dsProperties = VS.Get1099And1042Report(Username, [Password], UserID, CInt(cmb1099Year.EditValue), 16)
            BSProperties.DataSource = dsProperties.Tables(0)
            GridControl1099Report.DataSource = BSProperties
            GridView1099Report.ClearSelection()
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The wait cursor was set before the call that failed, so it has to be reset here as
            ' well.
            Cursor = Cursors.Default
            MsgBoxDX("Error getting data: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Sub Save1099OverrideAmounts()
        ' In demo mode nothing is sent, and the edits stay pending in dsProperties.
        If DemoMode Then Exit Sub
        ' EndEdit commits the cell being edited to its row, so HasChanges and GetChanges include
        ' it.
        BSProperties.EndEdit()
        If dsProperties.HasChanges Then
            Try
                Cursor = Cursors.WaitCursor
                Dim sRS As String = VS.Save1099And1042OverrideAmounts(Username, [Password], UserID, dsProperties.GetChanges)
                Cursor = Cursors.Default
                ' An empty result string means success. AcceptChanges then clears the pending
                ' state so the same rows are not sent again. On an error the changes stay pending
                ' and are sent again on the next save.
                If sRS = "" Then
                    dsProperties.AcceptChanges()
                Else
                    MsgBoxDX("Error saving 1099 / 1042 amounts: " & sRS, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error saving 1099 / 1042 amounts: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Choice 0 shows all rows, 1 shows rows whose CountryCode1042 is not US (the 1042 print path),
    ''' and 2 shows US rows (the 1099 print path). The print controls are then enabled only for the
    ''' matching choice.
    ''' </summary>
    Private Sub radViewType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles radViewType.SelectedIndexChanged
        GridView1099Report.ClearSelection()
        Select Case radViewType.EditValue
            Case 0
                BSProperties.Filter = ""
            Case 1
                BSProperties.Filter = "CountryCode1042 <> 'US'"
            Case 2
                BSProperties.Filter = "CountryCode1042 = 'US'"
        End Select
        btnPrint1099.Enabled = (radViewType.EditValue = 1 Or radViewType.EditValue = 2)
        ckShowPrint.Enabled = radViewType.EditValue = 2
        radPrintCopy.Enabled = radViewType.EditValue = 2
        cmb1042Copy.Enabled = radViewType.EditValue = 1
    End Sub
    ''' <summary>
    ''' Holds the company details placed on the printed forms. FullAddress is built by GetMCDetails
    ''' from the separate address fields.
    ''' </summary>
    Structure sMCDetails
        Dim CompanyName As String
        Dim FirstName As String
        Dim LastName As String
        Dim FullName As String
        Dim EIN As String
        Dim EINType As Integer
        Dim Address1 As String
        Dim Address2 As String
        Dim City As String
        Dim State As String
        Dim Country As String
        Dim ZipCode As String
        Dim FullAddress As String
    End Structure
    Function GetMCDetails() As sMCDetails
        Dim l As New sMCDetails
        ' Fields are filled only when exactly one User row exists. Otherwise every string stays
        ' Nothing and EINType stays 0.
        If dsOwners.Tables("User").Rows.Count = 1 Then
            With dsOwners.Tables("User").Rows(0)
                l.CompanyName = .Item("MCName")
                l.FirstName = .Item("FirstName")
                l.LastName = .Item("LastName")
                l.FullName = .Item("FullName")
                l.EIN = .Item("MCEIN1042")
                l.EINType = .Item("MCEIN1042Type")

                ' The address fields go through ToString.Trim, so DBNull becomes an empty string,
                ' which the blank checks below rely on.
                l.Address1 = .Item("Address1").ToString.Trim
                l.Address2 = .Item("Address2").ToString.Trim
                l.City = .Item("City").ToString.Trim
                l.State = .Item("State").ToString.Trim
                l.Country = .Item("Country").ToString.Trim
                l.ZipCode = .Item("ZipCode").ToString.Trim

                ' Address1 is always followed by a line break, and empty parts are skipped. For
                ' example, "12 Oak Rd", an empty Address2, "Townsville", "IL", "62701" and "USA"
                ' give four lines: "12 Oak Rd", "Townsville", "IL  62701", "USA".
                l.FullAddress = l.Address1 & Environment.NewLine
                If l.Address2 <> "" Then l.FullAddress = l.FullAddress & l.Address2 & Environment.NewLine
                If l.City <> "" Then l.FullAddress = l.FullAddress & l.City & Environment.NewLine
                If l.State <> "" Then l.FullAddress = l.FullAddress & l.State & "  "
                If l.ZipCode <> "" Then l.FullAddress = l.FullAddress & l.ZipCode & Environment.NewLine
                If l.Country <> "" Then l.FullAddress = l.FullAddress & l.Country
            End With

        End If
        Return l
    End Function
    Private Sub btnPrint1099_Click(sender As Object, e As EventArgs) Handles btnPrint1099.Click
        Save1099OverrideAmounts()
        If GridView1099Report.SelectedRowsCount = 0 Then
            MsgBoxDX("You must select 1 or more items to print", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim liProps As New List(Of Integer)
            ' Walks the grid's row handles and collects the PropertyID of each selected row among
            ' those the current filter shows.
            For mg As Integer = 0 To GridView1099Report.RowCount - 1
                If GridView1099Report.IsRowSelected(mg) Then
                    liProps.Add(StrToLong(GridView1099Report.GetRowCellValue(mg, "PropertyID")))
                End If
            Next
            ' The report is bound to the whole dsProperties, so the user's choice reaches it only
            ' through this Selected flag, set to 1 or 0 on every row.
            For Each dRow In dsProperties.Tables(0).Rows
                If liProps.Contains(dRow("PropertyID")) Then
                    dRow("Selected") = 1
                Else
                    dRow("Selected") = 0
                End If
            Next

            Dim MCDetails As sMCDetails = GetMCDetails()

            Select Case radViewType.EditValue

                Case 1
                    'custom report
                    Dim rptIRS As New rpt1042
                    ' The watermark file name is built from the chosen copy with its spaces
                    ' removed. For example, "Copy A" loads "1042Forms/1042CopyA.png".
                    rptIRS.Watermark.Image = Image.FromFile(General.ApplicationFolder & "1042Forms/1042" & cmb1042Copy.EditValue.ToString.Replace(" ", "") & ".png")
                    rptIRS.DataSource = dsProperties
                    ' EINType 0 shows lblAgentEIN and 1 shows lblAgentQIEIN. Any other value
                    ' leaves both hidden.
                    Select Case MCDetails.EINType
                        Case 0
                            rptIRS.lblAgentEIN.Visible = True
                        Case 1
                            rptIRS.lblAgentQIEIN.Visible = True
                    End Select
                    rptIRS.lblCompanyName.Text = MCDetails.CompanyName
                    rptIRS.lblAddress1.Text = MCDetails.Address1
                    rptIRS.lblAddress2.Text = MCDetails.Address2
                    rptIRS.lblCity.Text = MCDetails.City & ", " & MCDetails.State & ", " & MCDetails.ZipCode
                    rptIRS.lblMCEIN.Text = MCDetails.EIN

                    rptIRS.ShowPrintMarginsWarning = False
                    rptIRS.ShowRibbonPreviewDialog()
                    ' The watermark image was loaded from a file by this method, so it is disposed
                    ' together with the report once the preview dialog returns.
                    rptIRS.Watermark.Image.Dispose()
                    rptIRS.Dispose()
                Case 2
                    ' Print copy 0 uses the red 1099 layout and 1 uses the black one. Both are
                    ' filled the same way.
                    Select Case radPrintCopy.EditValue
                        Case 0
                            'custom report
                            Dim rptIRS As New rpt1099red
                            ' With ckShowPrint unchecked, the layout's watermark image is removed,
                            ' so only the data fields appear.
                            If Not ckShowPrint.Checked Then rptIRS.Watermark.Image = Nothing
                            rptIRS.DataSource = dsProperties
                            rptIRS.lblMCNameAndAddress.Text = MCDetails.CompanyName & Environment.NewLine & MCDetails.FullAddress
                            rptIRS.lblMCEIN.Text = MCDetails.EIN

                            rptIRS.ShowPrintMarginsWarning = False
                            rptIRS.ShowRibbonPreviewDialog()
                            rptIRS.Dispose()
                        Case 1
                            'custom report
                            Dim rptIRS As New rpt1099black
                            If Not ckShowPrint.Checked Then rptIRS.Watermark.Image = Nothing
                            rptIRS.DataSource = dsProperties
                            rptIRS.lblMCNameAndAddress.Text = MCDetails.CompanyName & Environment.NewLine & MCDetails.FullAddress
                            rptIRS.lblMCEIN.Text = MCDetails.EIN

                            rptIRS.ShowPrintMarginsWarning = False
                            rptIRS.ShowRibbonPreviewDialog()
                            rptIRS.Dispose()

                    End Select

            End Select

        End If
    End Sub

    Private Sub GridView1099Report_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1099Report.SelectionChanged
        GetSelectedStats()
    End Sub
    ''' <summary>
    ''' Counts the selected rows and sums their amounts, using OverrideAmount when it is set and
    ''' RentalIncome otherwise. For example, one row with rental 100 and no override plus one with
    ''' rental 250 and override 200 gives 2 rows and "300.00".
    ''' </summary>
    Sub GetSelectedStats()
        Dim Rows1099 As Integer = GridView1099Report.SelectedRowsCount
        Dim Total1099 As Decimal = 0
        For mg As Integer = 0 To GridView1099Report.RowCount - 1
            If GridView1099Report.IsRowSelected(mg) Then
                If IsDBNull(GridView1099Report.GetRowCellValue(mg, "OverrideAmount")) Then
                    Total1099 += GridView1099Report.GetRowCellValue(mg, "RentalIncome")
                Else
                    Total1099 += GridView1099Report.GetRowCellValue(mg, "OverrideAmount")
                End If
            End If
        Next
        lbl1099RowsSelected.Text = Rows1099
        lbl1099AmountSelected.Text = Format(Total1099, "0.00")
    End Sub
End Class
