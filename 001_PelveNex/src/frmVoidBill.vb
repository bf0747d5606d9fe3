' Loads the bills for one invoice row, check number and date from the General.VS service into a
' grid, keeps a running count and total of the rows ticked in the Selected column, and on
' confirmation sends the dataset back to VS.VoidBills. Callers set InvoiceRowID, CheckNumber and
' BillDate, then call GetBill; UpdateSelectedCount and btnOK_Click both read the dsBills field
' that GetBill replaces. The form closes with OK after processing or with Cancel from the cancel
' button.
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Services
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Public Class frmVoidBill

    Property InvoiceRowID As Integer
        Get
            Return _InvoiceRowID
        End Get
        Set(value As Integer)
            _InvoiceRowID = value
            If value <= 0 Then
                Throw New Exception("Invoice Row Number must be > 0")
            End If
        End Set
    End Property
    Dim _InvoiceRowID As Integer

    Property CheckNumber As String
        Get
            Return _CheckNumber
        End Get
        Set(value As String)
            _CheckNumber = value
        End Set
    End Property
    Dim _CheckNumber As String


    Property BillDate As Date
        Get
            Return _BillDate
        End Get
        Set(value As Date)
            _BillDate = value
        End Set
    End Property
    Dim _BillDate As Date

    Dim dsBills As New DataSet


    Public Sub GetBill()
        Try

            Me.Cursor = Cursors.WaitCursor
            ' The date's kind is made Unspecified before it is sent; if the call fails, the grid
            ' keeps whatever data it had before.
            dsBills = General.VS.GetVoidBillDetails(General.Username, General.Password, General.UserID, InvoiceRowID, CheckNumber, General.ConvertDateKindToUnspecified(BillDate))
            BSBills.DataSource = dsBills.Tables(0)
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The cursor is reset here as well, or it would stay busy after an error.
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting bills: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub UpdateSelectedCount()
        Dim SelectedCount As Integer = 0
        Dim SelectedAmount As Decimal = 0
        Dim dr As DataRow
        For Each dr In dsBills.Tables(0).Rows
            If dr("Selected") Then
                SelectedCount += 1
                ' A selected row with a null Amount still counts as an item but adds zero, so rows
                ' of 10.50 and null give 2 items and 10.50.
                SelectedAmount += If(dr.IsNull("Amount"), 0, dr("Amount"))
            End If
        Next
        lblItemsSelected.Text = SelectedCount
        lblAmountSelected.Text = Format(SelectedAmount, "0.00")
    End Sub

    Private Sub GridViewBills_Click(sender As Object, e As EventArgs) Handles GridViewBills.Click
        If GridViewBills.FocusedColumn Is colSelected Then
            ' PostEditor and UpdateCurrentRow push the clicked checkbox value into the DataTable
            ' first; otherwise the count would miss that click.
            GridViewBills.PostEditor()
            GridViewBills.UpdateCurrentRow()
            UpdateSelectedCount()
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If General.MsgBoxDX("This will process the voiding / deletion of bills as per your settings. Do you want to proceed?", "Confirm", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The whole dataset, unticked rows included, is sent, and the text the service returns
            ' is shown as the message; the form then closes with OK whatever that text says.
            General.MsgBoxDX(General.VS.VoidBills(General.Username, General.Password, General.UserID, dsBills), "Void Bill", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
