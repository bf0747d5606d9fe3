' Handles a tax panel that does four jobs: it moves booking tax amounts into property owner
' accounts, filters the booking grid, keeps the three user-named taxes, and loads and prints three
' monthly tax reports. Booking rows come through BSTaxReports and are shown in BandedGridView1,
' and SetFilter rebuilds their filter from two check boxes and the selected toolbar tab. Changing
' tabs on tabTax drives the loading: opening a report tab fetches its data, and leaving the
' settings tab saves any edits. SetTaxLabels copies the tax names into General's labels, which
' then set tab visibility and captions, so the settings must be loaded before the labels mean
' anything. Each print method reloads its report data before it fills the report fields.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Partial Public Class panelSalesTouristTaxReports
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "Sales Tax"


    ''' <summary>
    ''' Sends the tax amounts of the current booking row to its owner account and, on success, flags
    ''' that row as entered. In demo mode it returns at once.
    ''' </summary>
    Public Sub AddToEscrow()
        If (General.DemoMode = True) Then
            Exit Sub
        End If

        ' Position is -1 when the binding source has no rows, so nothing is sent for an empty
        ' grid.
        If BSTaxReports.Position >= 0 Then
            ' The time part is dropped so that only the calendar date of the booking start is
            ' sent.
            Dim FromDate As Date = BSTaxReports.Current("DateFrom") : FromDate = FromDate.Date
            Dim UserID As Integer = BSTaxReports.Current("UserID")
            Dim CustomerName As String = BSTaxReports.Current("Name")
            ' Each amount is rounded to two decimals before sending, so a value of 12.3456 goes
            ' out as 12.35.
            Dim SalesTax As Decimal = Math.Round(BSTaxReports.Current("SalesTax"), 2)
            Dim TouristTax As Decimal = Math.Round(BSTaxReports.Current("TouristTax"), 2)
            Dim OtherTax As Decimal = Math.Round(BSTaxReports.Current("OtherTax"), 2)
            Dim TaxRateID As Integer = BSTaxReports.Current("ID")
            Dim PropertyID As Integer = BSTaxReports.Current("PropertyID")
            Dim Result As String
            Me.Cursor = Cursors.WaitCursor
            Result = General.VS.AddTaxToEscrow(General.Username, General.Password, General.UserID, General.eUser.AccessControl.UserID, PropertyID, UserID, CustomerName, FromDate, SalesTax, TouristTax, OtherTax, TaxRateID)
            Me.Cursor = Cursors.Default
            ' An empty result string means success. Any other text is treated as the error message
            ' and shown to the user.
            If Result = "" Then
                ' The flag is set to -1, the VB value for True, and the row is committed. On the
                ' owner account tab the filter keeps only TaxEnteredIntoEscrow=0, so the committed
                ' row no longer matches it.
                BandedGridView1.SetFocusedRowCellValue("TaxEnteredIntoEscrow", -1)
                BandedGridView1.UpdateCurrentRow()
                General.Status(CustomerName & " tax details added to Owner Account")
            Else
                General.Status("")
                General.MsgBoxDX("There was an error processing: " & vbCrLf & vbCrLf & Result, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Moves the tax details of every unassigned booking in one call, after the user confirms.
    ''' Afterwards it reloads the report whether or not errors came back, so the grid shows which
    ''' rows were processed.
    ''' </summary>
    Public Sub AddAllToEscrow()
        Dim Msg As String = ""
        Dim Result As String
        Msg = "This will add the tax details for ALL unassigned bookings in to the property Owner Account." & vbCrLf
        Msg = Msg & "Only do this if you have reviewed each booking detail to ensure accuracy of information. " & vbCrLf & vbCrLf
        Msg = Msg & "Would you like to proceed?"

        ' The confirmation is asked before the demo mode check, so demo users still see the
        ' prompt. Only an explicit No cancels.
        If General.MsgBoxDX(Msg, "Process all entries?", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then Exit Sub
        If General.DemoMode = True Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Result = General.VS.AddAllTaxDetailsToEscrow(General.Username, General.Password, General.UserID, General.eUser.AccessControl.UserID)
        Me.Cursor = Cursors.Default

        ' An empty result means every entry went through. Otherwise the returned text lists the
        ' errors, but the operation is still reported as complete.
        If Result = "" Then
            General.Status("All tax details added to Owner Account")
        Else
            General.MsgBoxDX("Complete, but with the following errors:" & vbCrLf & Result, "Complete, but with errors", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        GetTaxReport()
    End Sub

    Private Sub btnAddToEscrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToEscrow.Click
        AddToEscrow()
    End Sub

    Private Sub btnAddAllToEscrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAllToEscrow.Click
        AddAllToEscrow()
    End Sub

    Private Sub panelSalesTaxReports_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When this value matches an item in the list, the selection change fires
        ' cmbDateRange_SelectedIndexChanged, which loads the report on first display.
        cmbDateRange.EditValue = "Previous Month"
    End Sub

    Private Sub cmbDateRange_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDateRange.SelectedIndexChanged
        GetTaxReport()
    End Sub

    ''' <summary>
    ''' Colours the Code column from the row's Color and TextColor integers, read as ARGB values,
    ''' with a gradient from that colour to white. Any exception, such as a null colour cell that
    ''' can't convert to Integer, is swallowed, and the cell keeps its default look.
    ''' </summary>
    Private Sub BandedGridView1_CustomDrawCell(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles BandedGridView1.CustomDrawCell
        Try
            If e.Column.FieldName = "Code" Then
                Dim ColorValue As Integer
                ColorValue = BandedGridView1.GetRowCellValue(e.RowHandle, "Color")
                e.Appearance.BackColor = Color.FromArgb(ColorValue)
                e.Appearance.BackColor2 = Color.White
                ColorValue = BandedGridView1.GetRowCellValue(e.RowHandle, "TextColor")
                e.Appearance.ForeColor = Color.FromArgb(ColorValue)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The owner account tab hides group footers, narrows the rows to those not yet entered, and
    ''' expands all groups. SetFilter reads SelectedTabPage, which already holds the new page when
    ''' this event fires.
    ''' </summary>
    Private Sub tbToolbar_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tbToolbar.SelectedPageChanged
        If e.Page Is tbOwnerAccount Then
            BandedGridView1.OptionsView.GroupFooterShowMode = GroupFooterShowMode.Hidden
            SetFilter()
            BandedGridView1.ExpandAllGroups()
        Else
            BandedGridView1.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
            SetFilter()
        End If
    End Sub
    ''' <summary>
    ''' Builds the binding source filter from the current UI state. It starts with "1=1 " so that
    ''' every optional clause can begin with "and".
    ''' </summary>
    Sub SetFilter()
        Dim str As String = "1=1 "
        ' For example, with both boxes checked on the owner account tab, the filter becomes "1=1
        ' and PaidByTO= -1 and TaxEnteredIntoEscrow=0 and OwnerBooking= 0 ".
        If ckPaidByTO.Checked = True Then
            str = str & "and PaidByTO= -1 "
        End If
        If tbToolbar.SelectedTabPage Is tbOwnerAccount Then
            str = str & "and TaxEnteredIntoEscrow=0 "
        End If
        If ckViewMCOnly.Checked = True Then
            str = str & "and OwnerBooking= 0 "
        End If
        BSTaxReports.Filter = str
    End Sub


    Private Sub ckPaidByTO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPaidByTO.CheckedChanged
        ' Check box changes only re-filter the rows already loaded; they don't fetch data again.
        SetFilter()
    End Sub

    Private Sub ckViewMCOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckViewMCOnly.CheckedChanged
        SetFilter()
    End Sub

    Private Sub tabTax_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabTax.SelectedPageChanged
        ' At most one of the four page checks below matches the new page. The settings save runs
        ' on the previous page, so leaving the settings tab saves before the wait message is
        ' hidden.
        General.ShowPleaseWait("Loading data...")
        If tabTax.SelectedTabPage Is tbTouristTax Then
            GetScheduleA()
        End If
        If tabTax.SelectedTabPage Is tbSalesTax Then
            GetSalesTax()
        End If
        If tabTax.SelectedTabPage Is tbOtherTax Then
            GetOtherTax()
        End If
        If tabTax.SelectedTabPage Is tbTaxSettings Then
            GetTaxSettings()
        End If
        ' Leaving the settings tab saves the edited tax names, so switching to another tab is how
        ' they get saved.
        If e.PrevPage Is tbTaxSettings Then
            SaveTaxSettings()
        End If
        If e.Page Is tb1099sAnd1042s Then
            GetOwner1099Settings()
        End If
        General.HidePleaseWait()

    End Sub

    ''' <summary>
    ''' Reloads the tax names into dsTaxSettings and points bsTaxSettings at the new table.
    ''' </summary>
    Public Sub GetTaxSettings()
        Try
            Me.Cursor = Cursors.WaitCursor
            dsTaxSettings = General.VS.GetTaxLabels(General.Username, General.Password, General.UserID)
            bsTaxSettings.DataSource = dsTaxSettings.Tables(0)
            ' A Static local keeps its value between calls on this instance, so the three editor
            ' bindings are added only once. Adding the same EditValue binding a second time would
            ' throw. The bindings follow bsTaxSettings, so they pick up each new table without
            ' being bound again.
            Static boolFirstPass As Boolean = False
            If boolFirstPass = False Then
                txtTax1Name.DataBindings.Add("EditValue", bsTaxSettings, "SalesTaxName")
                txtTax2Name.DataBindings.Add("EditValue", bsTaxSettings, "TouristTaxName")
                txtTax3Name.DataBindings.Add("EditValue", bsTaxSettings, "OtherTaxName")
                boolFirstPass = True
            End If
            SetTaxLabels()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading Tax Settings data: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the three trimmed names from the first settings row into General's labels. This
    ''' requires dsTaxSettings to hold at least one row. An empty name hides both the report tab and
    ''' the grid column for that tax. A name such as "VAT" gives the rate column the caption "VAT
    ''' %".
    ''' </summary>
    Public Sub SetTaxLabels()
        General.SalesTaxLabel = dsTaxSettings.Tables(0).Rows(0)("SalesTaxName").ToString.Trim
        General.TouristTaxLabel = dsTaxSettings.Tables(0).Rows(0)("TouristTaxName").ToString.Trim
        General.OtherTaxLabel = dsTaxSettings.Tables(0).Rows(0)("OtherTaxName").ToString.Trim
        If General.SalesTaxLabel = "" Then
            tbSalesTax.PageVisible = False
            SalesTax.Visible = False
        Else
            tbSalesTax.PageVisible = True
            SalesTax.Visible = True
        End If
        If General.TouristTaxLabel = "" Then
            tbTouristTax.PageVisible = False
            TouristTax.Visible = False
        Else
            tbTouristTax.PageVisible = True
            TouristTax.Visible = True
        End If
        If General.OtherTaxLabel = "" Then
            tbOtherTax.PageVisible = False
            colOtherTax.Visible = False
        Else
            tbOtherTax.PageVisible = True
            colOtherTax.Visible = True
        End If
        tbSalesTax.Text = General.SalesTaxLabel
        tbTouristTax.Text = General.TouristTaxLabel
        tbOtherTax.Text = General.OtherTaxLabel
        SalesTax.Caption = General.SalesTaxLabel
        TouristTax.Caption = General.TouristTaxLabel
        colOtherTax.Caption = General.OtherTaxLabel
        SalesTaxRate.Caption = General.SalesTaxLabel & " %"
        TouristTaxRate.Caption = General.TouristTaxLabel & " %"
        OtherTaxRate.Caption = General.OtherTaxLabel & " %"
    End Sub
    ''' <summary>
    ''' Saves the edited tax names when the settings data set has changes. In demo mode it does
    ''' nothing.
    ''' </summary>
    Public Sub SaveTaxSettings()
        If (General.DemoMode = True) Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' EndEdit pushes any pending editor input into the row, so HasChanges can see an edit the
        ' user hasn't committed.
        bsTaxSettings.EndEdit()
        If dsTaxSettings.HasChanges Then
            General.Status("Saving Tax Settings")
            ' The values are taken from the three editors, and the row ID identifies the settings
            ' record to update.
            Dim Result As String = General.VS.SaveTaxLabels(General.Username, General.Password, General.UserID, txtTax1Name.EditValue, txtTax2Name.EditValue, txtTax3Name.EditValue, dsTaxSettings.Tables(0).Rows(0)("ID"))
            If Result = "" Then
                ' AcceptChanges clears the change flags so the next tab switch doesn't send the
                ' same names again. On failure the changes stay pending, so leaving the tab again
                ' retries the save.
                dsTaxSettings.AcceptChanges()
                SetTaxLabels()
            Else
                MsgBox("Error saving tax settings: " & Result)
            End If
        End If
        General.Status("")
        Me.Cursor = Cursors.Default
    End Sub


#Region "Sales Tax Report"
    ''' <summary>
    ''' Loads the sales tax report for the month, year, region and MC-only choice on the sales tab.
    ''' It makes the same report call as Schedule A, with the tax type set to sales tax. The result
    ''' is kept in SalesTaxStructure for PrintSalesTax. On error the message is shown and the
    ''' previous structure stays as it was.
    ''' </summary>
    Public Sub GetSalesTax()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim TaxRegion As Integer = gleSalesTaxRegion.EditValue
            SalesTaxStructure = General.VS.GetScheduleAReport(General.Username, General.Password, General.UserID, cmbSalesTaxMonth.EditValue, cmbSalesTaxYear.EditValue, TaxRegion, ckSalesTaxMCOnly.Checked, CylavioWS.enumTaxType.SalesTax)
            BSSalesTax.DataSource = SalesTaxStructure.ds.Tables(0)
            txtSalesTaxCollectionAllowance.Text = SalesTaxStructure.CollectionAllowance
            txtTotalSalesTaxDue.Text = SalesTaxStructure.TotalTaxDue
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading Sales Tax Structure data: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Other Tax Report"
    ''' <summary>
    ''' Same as GetSalesTax but uses the other-tax controls and tax type, and keeps the result in
    ''' OtherTaxStructure for PrintOtherTax.
    ''' </summary>
    Public Sub GetOtherTax()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim TaxRegion As Integer = gleOtherTaxRegion.EditValue
            OtherTaxStructure = General.VS.GetScheduleAReport(General.Username, General.Password, General.UserID, cmbOtherTaxMonth.EditValue, cmbOtherTaxYear.EditValue, TaxRegion, ckOtherTaxMCOnly.Checked, CylavioWS.enumTaxType.OtherTax)
            BSOtherTax.DataSource = OtherTaxStructure.ds.Tables(0)
            txtOtherTaxCollectionAllowance.Text = OtherTaxStructure.CollectionAllowance
            txtOtherTaxDue.Text = OtherTaxStructure.TotalTaxDue
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading Other Tax data: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Schedule A Report"

    ''' <summary>
    ''' Loads the tourist tax (Schedule A) report from the Schedule A controls into ScheduleA, which
    ''' PrintScheduleA reads.
    ''' </summary>
    Public Sub GetScheduleA()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim TaxRegion As Integer = gleTaxRegion.EditValue
            ScheduleA = General.VS.GetScheduleAReport(General.Username, General.Password, General.UserID, cmbScheduleAMonth.EditValue, cmbScheduleAYear.EditValue, TaxRegion, ckScheduleAMCOnly.Checked, CylavioWS.enumTaxType.TouristTax)
            BSScheduleA.DataSource = ScheduleA.ds.Tables(0)
            txtCollectionAllowance.Text = ScheduleA.CollectionAllowance
            txtTotalTaxDue.Text = ScheduleA.TotalTaxDue
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading Schedule A data: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnRefreshScheduleA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshScheduleA.Click
        GetScheduleA()
    End Sub

    Private Sub btnPrintScheduleA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintScheduleA.Click
        PrintScheduleA()
    End Sub
    ''' <summary>
    ''' Reloads the Schedule A data, then fills the report header fields from the company details
    ''' and totals in the result. The tax account field is left blank.
    ''' </summary>
    Public Sub PrintScheduleA()
        GetScheduleA()
        Dim rpt As New ScheduleAReport
        rpt.DataSource = ScheduleA.ds
        rpt.txtMainHeading.Text = TouristTaxLabel & " " & cmbScheduleAYear.EditValue
        rpt.txtCounty.Text = gleTaxRegion.Text
        rpt.txtBusinessName.Text = ScheduleA.MCDetails.CompanyName
        rpt.txtAddress.Text = ScheduleA.MCDetails.Address
        rpt.txtReportingPeriod.Text = cmbScheduleAMonth.EditValue
        rpt.txtTaxAcct.Text = ""
        rpt.txtPhone.Text = ScheduleA.MCDetails.Telephone
        rpt.txtTaxRate.Text = ScheduleA.TouristTaxRate & "%"
        ' Format with "0.00" always shows two decimals, so 1234.5 prints as 1234.50.
        rpt.txtCollectionAlowance.Text = Format(ScheduleA.CollectionAllowance, "0.00")
        rpt.txtTotalTaxDue.Text = Format(ScheduleA.TotalTaxDue, "0.00")
        ' The preview dialog is modal, so Dispose runs only after the user closes it.
        rpt.ShowRibbonPreviewDialog()
        rpt.Dispose()
    End Sub

#End Region

#Region "Sales and Other Tax"
    ''' <summary>
    ''' Works like PrintScheduleA, using the sales tax data and controls, with " Report" added to
    ''' the heading.
    ''' </summary>
    Public Sub PrintSalesTax()
        GetSalesTax()
        Dim rpt As New SalesTaxReport
        rpt.DataSource = SalesTaxStructure.ds
        rpt.txtMainHeading.Text = SalesTaxLabel & " Report " & cmbSalesTaxYear.EditValue
        rpt.txtCounty.Text = gleSalesTaxRegion.Text
        rpt.txtBusinessName.Text = SalesTaxStructure.MCDetails.CompanyName
        rpt.txtAddress.Text = SalesTaxStructure.MCDetails.Address
        rpt.txtReportingPeriod.Text = cmbSalesTaxMonth.EditValue
        rpt.txtTaxAcct.Text = ""
        rpt.txtPhone.Text = SalesTaxStructure.MCDetails.Telephone
        rpt.txtTaxRate.Text = SalesTaxStructure.TouristTaxRate & "%"
        rpt.txtCollectionAlowance.Text = Format(SalesTaxStructure.CollectionAllowance, "0.00")
        rpt.txtTotalTaxDue.Text = Format(SalesTaxStructure.TotalTaxDue, "0.00")
        rpt.ShowRibbonPreviewDialog()
        rpt.Dispose()
    End Sub
    ''' <summary>
    ''' Works like PrintScheduleA, using the other-tax data and controls, with " Report" added to
    ''' the heading.
    ''' </summary>
    Public Sub PrintOtherTax()
        GetOtherTax()
        Dim rpt As New OtherTaxReport
        rpt.DataSource = OtherTaxStructure.ds
        rpt.txtMainHeading.Text = OtherTaxLabel & " Report " & cmbOtherTaxYear.EditValue
        rpt.txtCounty.Text = gleOtherTaxRegion.Text
        rpt.txtBusinessName.Text = OtherTaxStructure.MCDetails.CompanyName
        rpt.txtAddress.Text = OtherTaxStructure.MCDetails.Address
        rpt.txtReportingPeriod.Text = cmbOtherTaxMonth.EditValue
        rpt.txtTaxAcct.Text = ""
        rpt.txtPhone.Text = OtherTaxStructure.MCDetails.Telephone
        rpt.txtTaxRate.Text = OtherTaxStructure.TouristTaxRate & "%"
        rpt.txtCollectionAlowance.Text = Format(OtherTaxStructure.CollectionAllowance, "0.00")
        rpt.txtTotalTaxDue.Text = Format(OtherTaxStructure.TotalTaxDue, "0.00")
        rpt.ShowRibbonPreviewDialog()
        rpt.Dispose()
    End Sub
#End Region

    Private Sub btnRefreshSalesTax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshSalesTax.Click
        GetSalesTax()
    End Sub
End Class
