' A form where the user picks cart items and an arrival date range, then previews a report of
' booked cart items. The constructor sets the default dates and fills the checked item list from
' VS.GetQuoteAdditions. The View button calls GetReport, which sends the checked item IDs and the
' dates to VS.Report_BookedAdditions and shows the result in repSpecificCartExtraReport. Changing
' the start date keeps the end date from falling before it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class SpecificCartExtraReport

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.dteEndDate.EditValue = DateAdd(DateInterval.Month, 1, Date.Now.Date)
        Me.dteStartDate.EditValue = Date.Today
        GetQuoteAdditions()
    End Sub
    Public Sub GetQuoteAdditions()

        Try
            Cursor = Cursors.WaitCursor

            Dim dsData As DataSet = VS.GetQuoteAdditions(Username, Password, UserID, 0, 0)
            ' Clearing first means calling this again replaces the list instead of adding
            ' duplicates.
            Me.cmbCartItems.Properties.Items.Clear()
            For Each drow As DataRow In dsData.Tables(0).Rows
                ' The stored value is the ID and the shown text is the description, so GetReport
                ' gets IDs back from the checked values.
                Me.cmbCartItems.Properties.Items.Add(drow("ID"), drow("ItemDescription"))

            Next


            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting cart items: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        GetReport()
    End Sub
    Public Sub GetReport()
        Dim checkedItems As List(Of Object) = Me.cmbCartItems.Properties.Items.GetCheckedValues()
        ' With nothing checked, Count - 1 is -1, which gives an empty array.
        Dim intArray(checkedItems.Count - 1) As Integer
        Dim i As Integer = 0
        For Each value As Object In checkedItems
            intArray(i) = value
            i = i + 1
        Next
        Try
            Cursor = Cursors.WaitCursor
            Dim dsData As DataSet = VS.Report_BookedAdditions(Username, Password, UserID, ConvertDateKindToUnspecified(Me.dteStartDate.EditValue), ConvertDateKindToUnspecified(Me.dteEndDate.EditValue), intArray, True)
            Cursor = Cursors.Default
            Dim rep As New repSpecificCartExtraReport
            rep.DataSource = dsData.Tables(0)
            Dim sDate As String = Format(Me.dteStartDate.EditValue, "MMM dd, yyyy")
            Dim fDate As String = Format(Me.dteEndDate.EditValue, "MMM dd, yyyy")
            rep.txtSubTitle.Text = "Booked Cart Items for Bookings Arriving Between " & sDate & " and " & fDate

            rep.txtMCName.Text = eUser.MCCompanyName
            rep.ShowRibbonPreviewDialog()
            ' The report is disposed once the preview dialog returns.
            rep.Dispose()

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    Private Sub dteStartDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteStartDate.EditValueChanged
        ' MinValue only stops the user from picking an earlier end date, so an end date that is
        ' already earlier is moved up to the start date below.
        dteEndDate.Properties.MinValue = Me.dteStartDate.EditValue
        If CDate(dteEndDate.EditValue) < CDate(Me.dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(Me.dteStartDate.EditValue)
        End If
    End Sub

    Private Sub SpecificCartExtraReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
