' Lets the user enter a location name with up to three percentage rates and submit them as a new
' tax location. The constructor first fetches the three tax names and shows only the rate inputs
' whose name is non-empty. Validating handlers trim the name and turn the sales and tourist rates
' into plain numbers. Clicking Add passes the name and all three parsed rates to
' VS.AddNewTaxLocation, and the form closes only when that call returns an empty message.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class frmAddTaxLocation

    Public Sub New()
        InitializeComponent()

        ' GetTaxLabels must run after InitializeComponent because it sets the visibility and text
        ' of the designer's controls.
        GetTaxLabels()
    End Sub

    Private Sub txtLocation_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtLocation.Validating
        txtLocation.Text = txtLocation.Text.Trim

        ' An empty name gets an error indicator through ErrorText, but e.Cancel stays False, so
        ' focus can still leave the box.
        If txtLocation.Text = "" Then
            txtLocation.ErrorText = "Please enter a location name"
            e.Cancel = False
            Exit Sub
        End If
    End Sub

    Private Sub txtSalesTax_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtSalesTax.Validating
        ' Val reads only the leading numeric text, so "7.5%" becomes 7.5 and "abc" becomes 0, and
        ' the box then shows that number.
        txtSalesTax.Text = Val(txtSalesTax.Text)
    End Sub

    Private Sub txtTouristTax_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtTouristTax.Validating
        txtTouristTax.Text = Val(txtTouristTax.Text)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        AddNewTaxLocation()
    End Sub

    Public Sub AddNewTaxLocation()
        Cursor = Cursors.WaitCursor

        ' Each rate is parsed again with Val here, so an empty or hidden box that was never filled
        ' sends 0.
        Dim TouristTaxRate As Decimal = Val(txtTouristTax.Text)
        Dim SalesTaxRate As Decimal = Val(txtSalesTax.Text)
        Dim OtherTaxRate As Decimal = Val(txtOtherTax.Text)

        Dim tLocation As String = txtLocation.Text.Trim

        Dim mess As String
        mess = VS.AddNewTaxLocation(Username, Password, UserID, tLocation, SalesTaxRate, TouristTaxRate, OtherTaxRate)

        Cursor = Cursors.Default
        ' A non-empty return is treated as an error message, and the form stays open so the user
        ' can correct the input and retry.
        If mess <> "" Then
            MsgBoxDX("Error adding new tax location: " & mess, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        Else
            Status("New tax location added")
            Close()
        End If
    End Sub

    Public Sub GetTaxLabels()

        Try

            Cursor = Cursors.WaitCursor

            Dim ds As DataSet

            ds = VS.GetTaxLabels(Username, Password, UserID)

            ' Only the first row of the first table is read. An empty result throws and goes to
            ' the Catch, which leaves the controls unchanged.
            SalesTaxLabel = ds.Tables(0).Rows(0).Item("SalesTaxName").ToString.Trim
            TouristTaxLabel = ds.Tables(0).Rows(0).Item("TouristTaxName").ToString.Trim
            OtherTaxLabel = ds.Tables(0).Rows(0).Item("OtherTaxName").ToString.Trim

            If SalesTaxLabel = "" Then
                lblSalesTax.Visible = False
                lblPercent1.Visible = False
                txtSalesTax.Visible = False
            Else
                lblSalesTax.Visible = True
                lblPercent1.Visible = True
                txtSalesTax.Visible = True
            End If

            If TouristTaxLabel = "" Then
                lblTouristTax.Visible = False
                lblPercent2.Visible = False
                txtTouristTax.Visible = False
            Else
                lblTouristTax.Visible = True
                lblPercent2.Visible = True
                txtTouristTax.Visible = True
            End If

            If OtherTaxLabel = "" Then
                lblOtherTax.Visible = False
                lblPercent3.Visible = False
                txtOtherTax.Visible = False
            Else
                lblOtherTax.Visible = True
                lblPercent3.Visible = True
                txtOtherTax.Visible = True
            End If

            lblSalesTax.Text = SalesTaxLabel
            lblTouristTax.Text = TouristTaxLabel
            lblOtherTax.Text = OtherTaxLabel

            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is restored here too, because an exception skips the reset at the end of
            ' the Try block.
            Cursor = Cursors.Default
            MsgBoxDX("GetTaxLabels: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
End Class
