Imports DevExpress.XtraReports.UI
Public Class ReportControl_OwnerAccountPayments

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        dteEndDate.EditValue = Date.Now.Date
        ' Setting the start date raises EditValueChanged, which sets the end date's MinValue. A
        ' start on the 31st falls back to the last day of a shorter previous month.
        dteStartDate.EditValue = DateAdd(DateInterval.Month, -1, Date.Today.Date)
        dteEndDate.Properties.MaxValue = Date.Today.Date   ' You can't past into the future, because we haven't created the closes for those months yet!
        dteEndDate.Properties.MaxValue = Date.Today.Date    ' You can't past into the future, because we haven't created the closes for those months yet!
        ' Add any initialization after the InitializeComponent() call.
        LoadCategoryList()
    End Sub

    Sub LoadCategoryList()
        'DataSource for gleFROM  and gleTo Category
        Try
            ' Static in an instance method is kept per control instance. If the service call
            ' throws, IsLoaded stays False and both lookups stay empty.
            Static IsLoaded As Boolean = False
            If IsLoaded = False Then
                Dim ds As DataSet = VS.GetEscrowCategories(Username, Password, UserID)
                gleFROMOwner.Properties.DataSource = ds.Tables(0)
                ' Both lookups share one DataTable, so they list the same categories.
                gleTOOwner.Properties.DataSource = ds.Tables(0)
                IsLoaded = True
            End If
        Catch ex As Exception
            MsgBoxDX("Error loading categories: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub btnView_Click(sender As System.Object, e As System.EventArgs) Handles btnView.Click
        GetReport()
    End Sub

    Sub GetReport()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The TO category is passed before the FROM category.
            Dim ds As DataSet = VS.Report_OwnerPayments(Username, Password, UserID, ConvertDateKindToUnspecified(dteStartDate.EditValue), ConvertDateKindToUnspecified(dteEndDate.EditValue), gleTOOwner.EditValue, gleFROMOwner.EditValue)
            Me.Cursor = Cursors.Default
            Dim rpt As New OwnerAccountPaymentsReport
            rpt.DataSource = ds.Tables(0)
            Dim TxtBegDate As String = Format(dteStartDate.EditValue, "MMM dd, yyyy") ' Converts Date to 'MMM dd, yyyy' format so we can print on report
            Dim TxtEndDate As String = Format(dteEndDate.EditValue, "MMM dd, yyyy") ' Converts Date to 'MMM dd, yyyy' format so we can print on report
            rpt.txtSubTitle.Text = "Owner Payments" & " from " & TxtBegDate & " to " & TxtEndDate
            rpt.txtMCName.Text = eUser.MCCompanyName
            rpt.ShowRibbonPreviewDialog()
            rpt.Dispose()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dteStartDate.EditValueChanged
        dteEndDate.Properties.MinValue = dteStartDate.EditValue
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub
End Class
