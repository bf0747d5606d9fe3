' Sets up the tax and booking-fee part of the quote settings panel. GetTaxLabels fetches up to
' three tax names from VS. For each tax it shows or hides, and captions, the rate box, its label
' and four "charge on" check boxes. Editing any of the three rate boxes recomputes a combined
' percentage into txtTaxPercent through CalcTotalTax. The booking-fee radio group turns the amount
' entry on or off and changes its prompt, and the copy button saves the quote options before
' asking VS to apply the taxable settings to the user's other properties.
Imports DevExpress.XtraEditors

Imports System.Data.SqlClient
Imports System.threading
Partial Public Class PanelQuoteSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Reads only the first row of the first table, so an empty result throws into the catch and
    ''' leaves the controls as they were. The names are trimmed, so a name made only of spaces
    ''' counts as empty and hides its group.
    ''' </summary>
    Public Sub GetTaxLabels()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ds As DataSet
            ds = VS.GetTaxLabels(Username, Password, UserID)

            SalesTaxLabel = ds.Tables(0).Rows(0)("SalesTaxName").ToString.Trim
            TouristTaxLabel = ds.Tables(0).Rows(0)("TouristTaxName").ToString.Trim
            OtherTaxLabel = ds.Tables(0).Rows(0)("OtherTaxName").ToString.Trim

            ' Slot 1 is sales, 2 is tourist and 3 is other. A slot is shown only when its name is
            ' non-empty, and Visible is set both ways so a tax renamed to blank is hidden on a
            ' later reload.
            If SalesTaxLabel = "" Then
                lblSalesTax.Visible = False
                txtSalesTax.Visible = False
                lblTaxable1.Visible = False
                ckChargeTax1OnRental.Visible = False
                ckChargeTax1OnBookingFee.Visible = False
                ckChargeTax1OnCleanFee.Visible = False
                ckChargeTax1OnPoolHeat.Visible = False
            Else
                lblSalesTax.Visible = True
                txtSalesTax.Visible = True
                lblTaxable1.Visible = True
                ckChargeTax1OnRental.Visible = True
                ckChargeTax1OnBookingFee.Visible = True
                ckChargeTax1OnCleanFee.Visible = True
                ckChargeTax1OnPoolHeat.Visible = True
            End If
            If TouristTaxLabel = "" Then
                lblTouristTax.Visible = False
                txtTouristTax.Visible = False
                lblTaxable2.Visible = False
                ckChargeTax2OnRental.Visible = False
                ckChargeTax2OnBookingFee.Visible = False
                ckChargeTax2OnCleanFee.Visible = False
                ckChargeTax2OnPoolHeat.Visible = False
            Else
                lblTouristTax.Visible = True
                txtTouristTax.Visible = True
                lblTaxable2.Visible = True
                ckChargeTax2OnRental.Visible = True
                ckChargeTax2OnBookingFee.Visible = True
                ckChargeTax2OnCleanFee.Visible = True
                ckChargeTax2OnPoolHeat.Visible = True
            End If

            If OtherTaxLabel = "" Then
                lblOtherTax.Visible = False
                txtOtherTax.Visible = False
                lblTaxable3.Visible = False
                ckChargeTax3OnRental.Visible = False
                ckChargeTax3OnBookingFee.Visible = False
                ckChargeTax3OnCleanFee.Visible = False
                ckChargeTax3OnPoolHeat.Visible = False
            Else
                lblOtherTax.Visible = True
                txtOtherTax.Visible = True
                lblTaxable3.Visible = True
                ckChargeTax3OnRental.Visible = True
                ckChargeTax3OnBookingFee.Visible = True
                ckChargeTax3OnCleanFee.Visible = True
                ckChargeTax3OnPoolHeat.Visible = True
            End If
            ' Captions are set even for hidden slots, where a blank name gives " %" and "Charge
            ' ?".
            lblSalesTax.Text = SalesTaxLabel & " %"
            lblTouristTax.Text = TouristTaxLabel & " %"
            lblOtherTax.Text = OtherTaxLabel & " %"
            lblTaxable1.Text = "Charge " & SalesTaxLabel & "?"
            lblTaxable2.Text = "Charge " & TouristTaxLabel & "?"
            lblTaxable3.Text = "Charge " & OtherTaxLabel & "?"
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset before the message box so the wait cursor does not stay after a
            ' failure.
            Me.Cursor = Cursors.Default
            MsgBoxDX("GetTaxLabels: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Delegate Sub CurrencySymbolChangedEventHandler(ByVal CurrencyCode As String)
    Private Sub radChargeBookingFee_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles radChargeBookingFee.EditValueChanged
        ' EditValue can be DBNull when nothing is selected, and then the controls keep their
        ' previous enabled state. The values are 0 for none, 1 for flat and 2 for percentage; any
        ' other value changes nothing.
        If Not IsDBNull(radChargeBookingFee.EditValue) Then
            Select Case CInt(radChargeBookingFee.EditValue)
                Case 0 'no booking fee
                    lblBookingFeeAmount.Enabled = False
                    txtBookingFeeAmount.Enabled = False
                    ckChargeBookingFeeOnlyWhenCC.Enabled = False
                Case 1 'flat fee
                    lblBookingFeeAmount.Enabled = True
                    txtBookingFeeAmount.Enabled = True
                    ckChargeBookingFeeOnlyWhenCC.Enabled = True
                    ' Only the prompt differs between flat and percentage, so the same
                    ' txtBookingFeeAmount holds either an amount or a percent depending on the
                    ' choice.
                    lblBookingFeeAmount.Text = "Enter Flat fee: "
                Case 2 'percentage of total
                    lblBookingFeeAmount.Enabled = True
                    txtBookingFeeAmount.Enabled = True
                    ckChargeBookingFeeOnlyWhenCC.Enabled = True
                    lblBookingFeeAmount.Text = "Enter Percentage: "
            End Select
        End If
    End Sub

    Private Sub btnCopyTaxableSettingsToAllProperties_Click(sender As System.Object, e As System.EventArgs) Handles btnCopyTaxableSettingsToAllProperties.Click
        Dim MsgRslt As DialogResult = MsgBoxDX("This will copy all the 'Taxable Settings' in this panel to all your other properties." & Environment.NewLine & Environment.NewLine & "Are you sure you would like to do this?", _
                "Copy Taxable Settings", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If MsgRslt = Windows.Forms.DialogResult.Yes Then
            ' In demo mode a Yes answer ends here, so nothing is saved or sent.
            If DemoMode Then
                Exit Sub
            End If
            Try
                ' The panel's options are saved before the copy call. If saving throws, the copy
                ' is skipped and the error is shown.
                SaveQuoteOptions()
                Me.Cursor = Cursors.WaitCursor
                Dim sval As String
                sval = VS.CopyTaxableSettingsToAllProperties(Username, Password, UserID, PropertyID)
                ' Success is reported whenever the call returns without an exception.
                Status("Taxable settings copied")
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub
    Private Sub txtTaxPercent_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtTaxPercent.EditValueChanged

    End Sub
    ''' <summary>
    ''' One handler serves all three rate boxes, so the total follows a change to any of them.
    ''' </summary>
    Private Sub txtSalesTax_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtSalesTax.EditValueChanged,
                                             txtTouristTax.EditValueChanged, txtOtherTax.EditValueChanged
        CalcTotalTax()
    End Sub
    Sub CalcTotalTax()
        Try
            ' Val reads the leading number and gives 0 for text that does not start with one. For
            ' example, "6.5", "2" and "abc" total 8.5. A Nothing EditValue throws on ToString, and
            ' the empty catch then leaves the shown total unchanged.
            Dim SalesTax As Decimal = Val(txtSalesTax.EditValue.ToString())
            Dim TouristTax As Decimal = Val(txtTouristTax.EditValue.ToString())
            Dim OtherTax As Decimal = Val(txtOtherTax.EditValue.ToString())
            Dim TotTax As Decimal = SalesTax + TouristTax + OtherTax
            txtTaxPercent.Text = CStr(TotTax)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckOnlineBookerAllowGuestToSetLBC_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckOnlineBookerAllowGuestToSetLBC.CheckedChanged
        ' The max-length box can be edited only while guests are allowed to set the value.
        OnlineBookerLBCMaxLength.Enabled = ckOnlineBookerAllowGuestToSetLBC.Checked
    End Sub

    Private Sub radChargeBookingFee_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles radChargeBookingFee.SelectedIndexChanged

    End Sub
End Class
