''' <summary>
''' Adds one currency conversion. The caller fills both lookups with the currency table and
''' preselects its base currency; after OK, NewRowID holds the ID the service gave the new row
''' (0 if nothing was added).
''' </summary>
Public Class frmAddNewExchangeRate

    Private _NewRowID As Integer = 0

    Public ReadOnly Property NewRowID() As Integer
        Get
            Return _NewRowID
        End Get
    End Property

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' EditValue holds the currency Code, the lookups' ValueMember.
        Dim strConvertFrom As String = Convert.ToString(gleConvertFrom.EditValue)
        Dim strConvertTo As String = Convert.ToString(gleConvertTo.EditValue)
        Dim decRate As Decimal = 0
        If IsNumeric(txtRate.EditValue) Then decRate = CDec(txtRate.EditValue)
        If strConvertFrom = "" Or strConvertTo = "" Then
            General.MsgBoxDX("Please choose both currencies.", "Add currency conversion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If decRate <= 0 Then
            General.MsgBoxDX("The rate must be greater than zero.", "Add currency conversion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            _NewRowID = General.VS.AddCurrencyConversion(General.Username, General.Password, General.UserID, strConvertFrom, strConvertTo, decRate)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error adding currency conversion: " + ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End Try
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
