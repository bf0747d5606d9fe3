''' <summary>
''' Loads the currency list once when the dialog is built and offers it in both lookups; Convert
''' sends the two selected values and the entered amount to General.GetExchangeRate and shows the
''' returned figure, while Cancel closes the dialog with a Cancel result.
''' </summary>
Public Class frmQuickCurrencyConvert

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ds As DataSet
            ds = General.VS.GetAllCurrencies(General.Username, General.Password, General.UserID)
            ' Both lookups bind to the same first table, so From and To offer identical currency
            ' lists.
            gleQuickConvertFrom.Properties.DataSource = ds.Tables(0)
            gleQuickConvertTo.Properties.DataSource = ds.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' An exception skips the reset in the Try block, so the cursor is restored here; the
            ' lookups are then left without data.
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading currencies. Please try again later.", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        Dim dblConvertFrom As Decimal
        Dim strConvertFrom As String = gleQuickConvertFrom.EditValue
        Dim dblConvertResult As Decimal
        Dim strConvertTo As String = gleQuickConvertTo.EditValue
        dblConvertFrom = txtQuickConvertFrom.EditValue
        Me.Cursor = Cursors.WaitCursor
        dblConvertResult = General.GetExchangeRate(strConvertFrom, strConvertTo, dblConvertFrom)
        Me.Cursor = Cursors.Default
        txtQuickConvertFromResult.EditValue = dblConvertResult
    End Sub

End Class
