' Loads, edits and saves owner 1099 settings and loads tax reports and tax regions into bound
' DevExpress editors and grids. The constructor fills the year pickers and preselects the previous
' month, and last year for 1099. On the 1099 path, GetOwner1099Settings fills dsOwners and binds
' its tables, and SaveOwner1099Settings sends back only the changed rows. On the report path,
' GetTaxReport loads the settings and the report, sets the filter caption, binds the grid, then
' calls GetTaxRegions to fill the three region lookups.
Imports PelveNex.CylavioWS
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class panelSalesTouristTaxReports
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Schedule A"


    Dim ScheduleA As New strucScheduleA

    Dim SalesTaxStructure As New strucScheduleA


    Dim OtherTaxStructure As New strucScheduleA

    ''' <summary>
    ''' Replaced on each GetTaxReport call; BSTaxReports is pointed at its TaxReport table.
    ''' </summary>
    Dim DSTaxReports As DataSet = New DataSet
    Dim dsTaxSettings As DataSet = New DataSet
    Dim bsTaxSettings As New BindingSource

    Dim DSSalesTaxReports As DataSet = New DataSet
    ''' <summary>
    ''' Holds the Owners, CountryCodes and User tables; its change tracking decides whether saving
    ''' sends anything.
    ''' </summary>
    Dim dsOwners As DataSet = New DataSet
    Dim dsProperties As DataSet = New DataSet
#End Region

    Public Sub New()

        InitializeComponent()

        Dim i As Integer

        ' Lists years newest first down to 2000.
        For i = Date.Now.Year To 2000 Step -1

            cmbScheduleAYear.Properties.Items.Add(i)
            cmbSalesTaxYear.Properties.Items.Add(i)
            cmbOtherTaxYear.Properties.Items.Add(i)


        Next

        ' DateAdd rolls the year back too, so in January the month becomes 12 and the year the
        ' previous one.
        Dim dt As DateTime = DateAdd(DateInterval.Month, -1, Date.Now)

        cmbScheduleAMonth.EditValue = Month(dt)
        cmbSalesTaxMonth.EditValue = Month(dt)
        cmbOtherTaxMonth.EditValue = Month(dt)


        cmbScheduleAYear.EditValue = Year(dt)
        cmbSalesTaxYear.EditValue = Year(dt)
        cmbOtherTaxYear.EditValue = Year(dt)


        'get 1099 years
        For i = System.DateTime.Now.Year To System.DateTime.Now.Year - 5 Step -1

            cmb1099Year.Properties.Items.Add(i.ToString)

        Next

        cmb1099Year.Text = System.DateTime.Now.Year - 1


    End Sub

#Region "1099 Tax Reports"

    Public Sub GetOwner1099Settings()

        Try
            Me.Cursor = Cursors.WaitCursor
            dsOwners = VS.GetOwner1099Settings(Username, Password, UserID)

            BSOwners.DataSource = dsOwners.Tables("Owners")
            gleCountryCodes.DataSource = dsOwners.Tables("CountryCodes")
            BSUser.DataSource = dsOwners.Tables("User")


            ' Needs BSUser's DataSource set first; the bindings target the BindingSource, so they
            ' follow later reloads.
            BindMCSettings()
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error loading owner details: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Public Sub BindMCSettings()
        ' Static keeps its value per instance across calls, so the two bindings are added only
        ' once; adding a second binding for the same property would throw.
        Static blnBound As Boolean = False

        If blnBound = False Then
            txtMCEIN1042.DataBindings.Add("EditValue", BSUser, "MCEIN1042")
            radMCEIN1042Type.DataBindings.Add("EditValue", BSUser, "MCEIN1042Type")


            blnBound = True
        End If

    End Sub


    Public Sub SaveOwner1099Settings()
        ' EndEdit commits pending edits into the rows, so HasChanges can see them.
        BSOwners.EndEdit()
        BSUser.EndEdit()

        If dsOwners.HasChanges = True Then

            Try
                Me.Cursor = Cursors.WaitCursor
                ' Only changed rows are sent; an empty returned string means success and anything
                ' else is shown as the error.
                Dim OK = VS.SaveOwner1099Settings(Username, Password, UserID, dsOwners.GetChanges)
                Me.Cursor = Cursors.Default
                If OK = "" Then
                    ' Clears the change flags, so the next save does not resend these rows.
                    dsOwners.AcceptChanges()
                Else
                    MsgBoxDX("Error saving owners: " & OK, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving owners: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        End If

        ' Runs whether or not owner rows changed or saved.
        Save1099OverrideAmounts()

    End Sub


#End Region

    Public Sub GetTaxReport()

        ShowPleaseWait("Loading Tax Reports...")
        Try

        GetTaxSettings()

        Dim DateRangeSelection As Integer
        Dim TaxReportDateMethod As Integer

        'translate date range

        Select Case cmbDateRange.EditValue


            Case "Previous Month"
                DateRangeSelection = 2

            Case "Current Month"

                DateRangeSelection = 1

            Case "Last 3 Months"

                DateRangeSelection = 0

            Case Else
                ' An unknown value is only shown, and DateRangeSelection stays 0, which requests
                ' the same range as "Last 3 Months".
                MsgBoxDX(cmbDateRange.EditValue, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Select

        Me.Cursor = Cursors.WaitCursor

        DSTaxReports = VS.GetMCTaxReport(Username, Password, UserID, DateRangeSelection)


        TaxReportDateMethod = VS.GetTaxReportDateMethod(UserID)

        ' Only 1 shows the tax report date column; any other value leaves the caption and column
        ' as they were.
        Select Case TaxReportDateMethod

            Case -1
                grpFilter.Text = "Filter (departure date)"
                colTaxReportDate.Visible = False

            Case 0
                grpFilter.Text = "Filter (arrival date)"
                colTaxReportDate.Visible = False

            Case 1
                grpFilter.Text = "Filter (tax report date)"
                colTaxReportDate.Visible = True
        End Select


        Me.Cursor = Cursors.Default

        BSTaxReports.DataSource = DSTaxReports.Tables("TaxReport")
        GridTaxReports.DataSource = BSTaxReports

        ' GetTaxRegions catches its own errors, so HidePleaseWait below still runs if it fails.
        GetTaxRegions()

        HidePleaseWait()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            HidePleaseWait()
            MsgBoxDX("Error loading tax reports: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Public Sub GetTaxRegions()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim DS As DataSet = VS.GetScheduleATaxRegions(Username, Password, UserID)

            ' All three lookups share one table; an empty table leaves their selected values
            ' unchanged.
            gleTaxRegion.Properties.DataSource = DS.Tables(0)
            gleSalesTaxRegion.Properties.DataSource = DS.Tables(0)
            gleOtherTaxRegion.Properties.DataSource = DS.Tables(0)

            If DS.Tables(0).Rows.Count > 0 Then
                gleTaxRegion.EditValue = DS.Tables(0).Rows(0)("ID")
                gleSalesTaxRegion.EditValue = DS.Tables(0).Rows(0)("ID")
                gleOtherTaxRegion.EditValue = DS.Tables(0).Rows(0)("ID")
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error loading tax regions: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click

        GridTaxReports.ShowPrintPreview()

    End Sub

    Private Sub BSTaxReports_CurrentChanged(sender As System.Object, e As System.EventArgs) Handles BSTaxReports.CurrentChanged

        ' Position is -1 when the source has no rows, and Current could not be read.
        If BSTaxReports.Position >= 0 Then
            lblCurrentGuest.Text = BSTaxReports.Current("Name")
        Else
            lblCurrentGuest.Text = ""
        End If

    End Sub


End Class
