' Loads, binds and saves one property's quote options, tax locations, global quote settings and
' online booking terms through calls on VS, and keeps the editor panels in step with the bound
' values. GetQuoteSettings is the entry point: it fetches the quote options, binds them, and when
' eUser.MC is true also loads the online booking data and shows its tabs. Each Bind method adds
' its DataBindings only on its first call per instance, and later loads only swap a
' BindingSource's DataSource. Edits reach the datasets through those bindings and through the HTML
' editor handlers, which the LoadingSettings flag pauses while a terms row is shown.
' SaveOnlineBookingSettings sends each dataset's GetChanges and accepts them only when the reply
' is empty, and AddTerms relies on that before it reloads.
Partial Public Class PanelQuoteSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fetches the quote options table, binds it, then shows or hides the online booking and terms
    ''' tabs according to eUser.MC and refreshes the tax labels. The inner Try reports a failed
    ''' fetch with its own message but still runs the binding and tab setup. The outer Try catches
    ''' failures in those later steps.
    ''' </summary>
    Public Sub GetQuoteSettings()
        Try
            Cursor = Cursors.WaitCursor
            If eUser.MC Then
                grpDownPaymentCalcs.Visible = True
            Else
                grpDownPaymentCalcs.Visible = False
            End If
            Try
                Status("Loading Quote Options")
                dsQuoteSettings = VS.WEBGetQuoteOptions(Username, Password, OwnerUserID, UserID, PropertyID)
                ' Only the DataSource is replaced, so editors already bound to bsQuoteSettings in
                ' BindOptions follow the new table without being rebound.
                bsQuoteSettings.DataSource = dsQuoteSettings.Tables("QuoteOptions")

                Status("")
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error getting Quote Options:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            BindOptions()
            If eUser.MC Then
                ' Online booking data is only fetched on this path, so dsTerms and
                ' dsOnlineBookingSettings stay unloaded otherwise. SaveOnlineBookingSettings and
                ' AddTerms read them and expect this call to have run.
                GetOnlineBookingSettings()
                tabOnlineBookings.PageVisible = True
                tabTermsAndConditions.PageVisible = True
                grpDownPaymentCalcs.Visible = True
            Else
                tabOnlineBookings.PageVisible = False
                tabTermsAndConditions.PageVisible = False
                grpDownPaymentCalcs.Visible = False
            End If
            GetTaxLabels()
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("GetQuoteSettings: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Binds each quote option editor to its column in bsQuoteSettings. The Static flag belongs to
    ''' this instance and lets the bindings be added only once, because adding a second binding for
    ''' the same control property throws. Later reloads need no rebinding.
    ''' </summary>
    Sub BindOptions()
        Static Bound As Boolean = False
        If Bound = False Then
            Cursor = Cursors.WaitCursor
            txtMinimumNightsStay.DataBindings.Add("EditValue", bsQuoteSettings, "MinimumNightsStay")

            pnlQuoteSettings.txtCurrency1Name.DataBindings.Add("EditValue", bsQuoteSettings, "currency1name")
            pnlQuoteSettings.txtCurrency1Symbol.DataBindings.Add("EditValue", bsQuoteSettings, "currency1symbol")

            gleBaseCurrency.DataBindings.Add("EditValue", bsQuoteSettings, "Currency")

            pnlQuoteSettings.cmbTaxLocation.DataBindings.Add("EditValue", bsQuoteSettings, "PropertyTaxRateLocation")
            pnlQuoteSettings.txtBalanceDueWeeks.DataBindings.Add("EditValue", bsQuoteSettings, "BalanceDueWeeks")
            txtDaysQuotesValidFor.DataBindings.Add("EditValue", bsQuoteSettings, "DaysQuotesValidFor")

            pnlQuoteSettings.txtShortStayDailyRateThreshold.DataBindings.Add("EditValue", bsQuoteSettings, "ShortStayDailyRateThreshold")
            pnlQuoteSettings.txtShortStayDailyRateFactor.DataBindings.Add("EditValue", bsQuoteSettings, "ShortStayDailyRateFactor")
            txtLongStayDailyRateFactor.DataBindings.Add("EditValue", bsQuoteSettings, "LongStayDailyRateFactor")

            radChargeBookingFee.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeBookingFee")
            txtBookingFeeAmount.DataBindings.Add("EditValue", bsQuoteSettings, "BookingFeeAmount")

            ckChargeBookingFeeOnlyWhenCC.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeBookingFeeOnlyWhenCC")

            pnlQuoteSettings.chkRatesIncludePoolHeat.DataBindings.Add("EditValue", bsQuoteSettings, "RatesIncludePoolHeat")
            pnlQuoteSettings.chkPoolHeatWeekly.DataBindings.Add("EditValue", bsQuoteSettings, "PoolHeatWeekly")
            pnlQuoteSettings.txtDailyPoolHeatDollars.DataBindings.Add("EditValue", bsQuoteSettings, "DailyPoolHeatDollars")
            pnlQuoteSettings.txtWeeklyPoolHeatDollars.DataBindings.Add("EditValue", bsQuoteSettings, "WeeklyPoolHeatDollars")
            pnlQuoteSettings.txtMinPoolHeatDays.DataBindings.Add("EditValue", bsQuoteSettings, "MinPoolHeatDays")

            pnlQuoteSettings.chkChargeCleaningFee.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeCleaningFee")
            pnlQuoteSettings.txtCleaningFeeDollars.DataBindings.Add("EditValue", bsQuoteSettings, "CleaningFeeDollars")
            pnlQuoteSettings.txtShortStayCleanThreshold.DataBindings.Add("EditValue", bsQuoteSettings, "ShortStayCleanThreshold")

            txtDiscountPercent.DataBindings.Add("EditValue", bsQuoteSettings, "DiscountPercent")
            txtDiscountIfOverDays.DataBindings.Add("EditValue", bsQuoteSettings, "DiscountIfOverDays")

            ckChargeTax1OnBookingFee.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax1OnBookingFee")
            ckChargeTax2OnBookingFee.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax2OnBookingFee")
            ckChargeTax3OnBookingFee.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax3OnBookingFee")

            ckChargeTax1OnCleanFee.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax1OnCleanFee")
            ckChargeTax2OnCleanFee.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax2OnCleanFee")
            ckChargeTax3OnCleanFee.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax3OnCleanFee")

            ckChargeTax1OnRental.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax1OnRental")
            ckChargeTax2OnRental.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax2OnRental")
            ckChargeTax3OnRental.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax3OnRental")

            ckChargeTax1OnPoolHeat.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax1OnPoolHeat")
            ckChargeTax2OnPoolHeat.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax2OnPoolHeat")
            ckChargeTax3OnPoolHeat.DataBindings.Add("EditValue", bsQuoteSettings, "ChargeTax3OnPoolHeat")

            ckAllowQuoteWithinCylavio.DataBindings.Add("EditValue", bsQuoteSettings, "AllowQuoteWithinCylavio")

            txtEnforceGapDays.DataBindings.Add("EditValue", bsQuoteSettings, "EnforceGapDays")

            ckOnlineBookerAllowGuestToSetLBC.DataBindings.Add("EditValue", bsQuoteSettings, "OnlineBookerAllowGuestToSetLBC")
            OnlineBookerLBCMaxLength.DataBindings.Add("EditValue", bsQuoteSettings, "OnlineBookerLBCMaxLength")

            Cursor = Cursors.Default
            Bound = True
        End If
    End Sub
    ''' <summary>
    ''' Reloads the tax location list and points cmbTaxLocation at it. The handler for a new tax
    ''' location also calls it so the combo shows the new entry. dsTaxRates is kept for the lookup
    ''' in cmbTaxLocation_EditValueChanged.
    ''' </summary>
    Public Sub GetTaxRates()
        Cursor = Cursors.WaitCursor
        Status("Loading Tax Rates")
        dsTaxRates = VS.GetTaxRates(UserID, OwnerUserID)
        BSTaxRates.DataSource = dsTaxRates.Tables("TaxRates")
        cmbTaxLocation.Properties.DataSource = BSTaxRates

        Cursor = Cursors.Default
        Status("")
    End Sub
    Public Sub gleBaseCurrency_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles gleBaseCurrency.EditValueChanged
        RaiseEvent CurrencySymbolChanged(gleBaseCurrency.EditValue)
    End Sub
    ''' <summary>
    ''' Looks up the chosen tax location in dsTaxRates, writes the sum of its three rates to the
    ''' current quote row's taxpercent and shows each rate in its text box. Example: sales 6,
    ''' tourist 2 and other 1 give taxpercent 9. An ID of 0 or less changes nothing, and a missing
    ''' EditValue converts to 0.
    ''' </summary>
    Private Sub cmbTaxLocation_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbTaxLocation.EditValueChanged
        Try
            Dim ID As Integer = cmbTaxLocation.EditValue
            Dim totaltax As Decimal
            Dim SalesTax As Decimal
            Dim TouristTax As Decimal
            Dim OtherTax As Decimal
            If ID > 0 Then
                ' Linear scan that stops at the first row whose ID matches. If none matches, all
                ' three rates stay 0 and taxpercent is set to 0.
                For Each dr As DataRow In dsTaxRates.Tables("taxrates").Rows
                    If dr("ID") = ID Then
                        SalesTax = dr("salestax")
                        TouristTax = dr("touristtax")
                        OtherTax = dr("OtherTax")
                        totaltax = SalesTax + TouristTax + OtherTax
                        Exit For
                    End If
                Next
                BSTaxRates.Find("ID", cmbTaxLocation.EditValue)
                ' Written straight into the current row, because no editor is bound to taxpercent.
                bsQuoteSettings.Current("taxpercent") = totaltax
                txtSalesTax.Text = SalesTax
                txtTouristTax.Text = TouristTax
                txtOtherTax.Text = OtherTax
            End If
        Catch ex As Exception
            MsgBoxDX("cmbTaxLocation_EditValueChanged: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads tax rates only when the dialog returns OK, so cancelling keeps the current list
    ''' untouched.
    ''' </summary>
    Private Sub btnAddTaxLocation_Click(sender As System.Object, e As System.EventArgs) Handles btnAddTaxLocation.Click
        Dim dr As DialogResult
        Dim tf As New frmAddTaxLocation
        dr = tf.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GetTaxRates()
        End If
    End Sub
    ''' <summary>
    ''' Cleaning fee details can be edited only while the cleaning fee is charged.
    ''' </summary>
    Private Sub chkChargeCleaningFee_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkChargeCleaningFee.CheckedChanged
        If chkChargeCleaningFee.Checked Then
            pnlCleaning.Enabled = True
        Else
            pnlCleaning.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Keeps txtOddDaysLength showing the same text as the short stay threshold while it changes.
    ''' </summary>
    Private Sub txtShortStayDailyRateThreshold_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtShortStayDailyRateThreshold.EditValueChanged
        txtOddDaysLength.Text = txtShortStayDailyRateThreshold.Text
    End Sub
    ''' <summary>
    ''' Pool heat amounts are locked when the rates already include pool heat.
    ''' </summary>
    Private Sub chkRatesIncludePoolHeat_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkRatesIncludePoolHeat.CheckedChanged
        If chkRatesIncludePoolHeat.Checked Then
            pnlPoolHeat.Enabled = False
        Else
            pnlPoolHeat.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Exactly one of the daily and weekly pool heat panels is enabled, following the weekly check
    ''' box.
    ''' </summary>
    Private Sub chkPoolHeatWeekly_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPoolHeatWeekly.CheckedChanged
        If chkPoolHeatWeekly.Checked Then
            pnlDailyPoolHeat.Enabled = False
            pnlWeeklyPoolHeat.Enabled = True
        Else
            pnlDailyPoolHeat.Enabled = True
            pnlWeeklyPoolHeat.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Shapes the amount editor to the down-payment method value. 0 is a fixed amount and 1 an
    ''' amount per week or part week, both labelled with CurrencySymbol. 2 is a percentage and is
    ''' the only case that shows the optional extras check box. 3 hides the amount, and any other
    ''' value leaves the controls as they were.
    ''' </summary>
    Sub ShowHideAmounts()
        Select Case radDownPaymentMethod.EditValue
            Case 0
                lblPercentageOrC1WeeklyAmount.Text = "Fixed down-payment = " & CurrencySymbol

                lblPercentageOrC1WeeklyAmount.Visible = True
                txtC1Amount.Visible = True
                ckDepositPercentToIncludeOptionalExtras.Visible = False
            Case 1
                lblPercentageOrC1WeeklyAmount.Text = "Week / part week = " & CurrencySymbol

                lblPercentageOrC1WeeklyAmount.Visible = True
                txtC1Amount.Visible = True
                ckDepositPercentToIncludeOptionalExtras.Visible = False
            Case 2
                lblPercentageOrC1WeeklyAmount.Text = "Down-payment %"

                lblPercentageOrC1WeeklyAmount.Visible = True
                txtC1Amount.Visible = True
                ckDepositPercentToIncludeOptionalExtras.Visible = True
            Case 3
                lblPercentageOrC1WeeklyAmount.Visible = False
                txtC1Amount.Visible = False
                ckDepositPercentToIncludeOptionalExtras.Visible = False
        End Select
    End Sub
    Private Sub radDownPaymentMethod_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles radDownPaymentMethod.SelectedIndexChanged
        ShowHideAmounts()
    End Sub
    ''' <summary>
    ''' Loads the user's global quote settings from the first table of the result and binds the two
    ''' clean fee percentage editors.
    ''' </summary>
    Public Sub GetGlobalQuoteSettings()
        Cursor = Cursors.WaitCursor
        Status("Loading global quote settings")
        dsGlobalQuoteSettings = VS.GetGlobalQuoteSettings(Username, Password, UserID)
        BSGlobalQuoteSettings.DataSource = dsGlobalQuoteSettings.Tables(0)
        BindGlobalQuoteSettings()
        Cursor = Cursors.Default
        Status("")
    End Sub

    ''' <summary>
    ''' Bound is set after the If, so only the first call adds bindings. Later calls rely on
    ''' BSGlobalQuoteSettings keeping those bindings attached to whichever table it is given next.
    ''' </summary>
    Sub BindGlobalQuoteSettings()
        Static Bound As Boolean = False
        If Bound = False Then
            txtPercentOfCleanFeeToMConMCBooking.DataBindings.Add("EditValue", BSGlobalQuoteSettings, "PercentOfCleanFeeToMConMCBooking")
            txtPercentOfCleanFeeToMConOwnerBooking.DataBindings.Add("EditValue", BSGlobalQuoteSettings, "PercentOfCleanFeeToMConOwnerBooking")
        End If

        Bound = True
    End Sub
    ''' <summary>
    ''' Loads the terms list for the grid and the HTML editor, a second terms set into bsTerms2, and
    ''' the property's online booking settings, then binds the settings editors. Replacing dsTerms
    ''' and dsOnlineBookingSettings here discards any edits not yet saved. bsTerms2 is what
    ''' ckAllowOnlineBookings_CheckedChanged counts and takes a default from.
    ''' </summary>
    Sub GetOnlineBookingSettings()
        Cursor = Cursors.WaitCursor
        Status("Loading online booking settings")
        dsTerms = VS.GetTerms(Username, Password, UserID, 0, False)
        BSTerms.DataSource = dsTerms.Tables("TermsAndConditions")
        GridTerms.DataSource = BSTerms

        dsTerms2 = VS.GetTerms(Username, Password, UserID, 0, True)
        bsTerms2.DataSource = dsTerms2.Tables(0)

        dsOnlineBookingSettings = VS.GetOnlineBookingSettings(Username, Password, UserID, PropertyID)
        bsOnlineBookingSettings.DataSource = dsOnlineBookingSettings.Tables(0)

        BindOnlineSettingsFields()
        Cursor = Cursors.Default
        Status("")
    End Sub

    ''' <summary>
    ''' Binds the down-payment, terms choice and allow-online-booking editors to
    ''' bsOnlineBookingSettings once per instance, because a repeated Add for the same property
    ''' would throw.
    ''' </summary>
    Sub BindOnlineSettingsFields()
        Static Bound As Boolean = False
        If Bound = False Then
            radDownPaymentMethod.DataBindings.Add("EditValue", bsOnlineBookingSettings, "OnlineBookingsDownPaymentSetting")
            txtC1Amount.DataBindings.Add("EditValue", bsOnlineBookingSettings, "OnlineBookingsDownPaymentC1")
            ckDepositPercentToIncludeOptionalExtras.DataBindings.Add("EditValue", bsOnlineBookingSettings, "DepositPercentToIncludeOptionalExtras")

            GridTermsList.DataBindings.Add("EditValue", bsOnlineBookingSettings, "MCTermsAndConditions")
            ckAllowOnlineBookings.DataBindings.Add("EditValue", bsOnlineBookingSettings, "AllowOnlineBooking")
            Bound = True
        End If
    End Sub
    ''' <summary>
    ''' Saves three datasets in turn: terms, online booking settings and global quote settings. Each
    ''' sends only GetChanges and calls AcceptChanges only when the reply is an empty string.
    ''' Otherwise the reply is shown and the changes stay pending. In demo mode nothing is sent.
    ''' </summary>
    Sub SaveOnlineBookingSettings()
        If DemoMode Then Exit Sub

        If dsTerms.HasChanges Then
            Status("Saving Online Booking Settings")
            Cursor = Cursors.WaitCursor
            Dim tstr As String
            tstr = VS.SaveTerms(Username, Password, UserID, dsTerms.GetChanges)
            If tstr = "" Then
                Status("")
                dsTerms.AcceptChanges()
            Else
                Cursor = Cursors.Default
                MsgBoxDX("Error saving Terms and Conditions:" & tstr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Cursor = Cursors.Default
        End If

        ' EndEdit commits a value still held in a bound editor, so HasChanges sees it before the
        ' save decision.
        bsOnlineBookingSettings.EndEdit()
        If dsOnlineBookingSettings.HasChanges Then
            Cursor = Cursors.WaitCursor
            Dim tstr As String
            tstr = VS.SaveOnlineBookingSettings(Username, Password, UserID, PropertyID, dsOnlineBookingSettings.GetChanges)
            If tstr = "" Then
                Status("")
                dsOnlineBookingSettings.AcceptChanges()
            Else
                Status("")
                Cursor = Cursors.Default
                MsgBoxDX("Error saving Online booking settings:" & tstr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Cursor = Cursors.Default
        End If

        ' Same commit step for the global settings editors before their changes are checked.
        BSGlobalQuoteSettings.EndEdit()
        If dsGlobalQuoteSettings.HasChanges Then
            Cursor = Cursors.WaitCursor
            Dim tstr As String
            tstr = VS.SaveGlobalQuoteSettings(Username, Password, UserID, dsGlobalQuoteSettings.GetChanges)
            If tstr = "" Then
                Status("")
                dsGlobalQuoteSettings.AcceptChanges()
            Else
                Status("")
                Cursor = Cursors.Default
                MsgBoxDX("Error saving Global quote settings:" & tstr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Cursor = Cursors.Default
        End If
    End Sub
    Public Sub AddTerms()
        If DemoMode Then Exit Sub
        ' Pending edits are saved first, because the reload below replaces dsTerms and
        ' dsOnlineBookingSettings and would drop unsaved changes.
        SaveOnlineBookingSettings()
        ' A failed save leaves HasChanges true. Stopping here keeps those edits for another
        ' attempt.
        If dsTerms.HasChanges OrElse dsOnlineBookingSettings.HasChanges Then Exit Sub

        Cursor = Cursors.WaitCursor
        ' The returned value is taken as the new terms ID, and 0 counts as failure.
        Dim i As Integer = VS.AddTerms(Username, Password, UserID)

        If i = 0 Then
            Cursor = Cursors.Default
            MsgBoxDX("Error adding new set of terms and conditions:" & i, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            GetOnlineBookingSettings()
            ' After the reload the grid moves to the new terms row, found by the returned ID.
            BSTerms.Position = BSTerms.Find("ID", i)
        End If
        Cursor = Cursors.Default
    End Sub
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        AddTerms()
    End Sub
    ''' <summary>
    ''' Deletes the current terms set only when the assignment check returns an empty string. Any
    ''' other text is taken as the list of properties using the set and shown instead. The user must
    ''' also confirm the delete.
    ''' </summary>
    Private Sub DeleteTerms(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        If BSTerms.Position >= 0 Then
            Dim TermsName As String = BSTerms.Current("TermsName")
            Dim ID As Integer = BSTerms.Current("ID")

            Cursor = Cursors.WaitCursor
            Dim str As String = VS.CheckIfTermsAssignedToProperty(Username, Password, UserID, ID)
            Cursor = Cursors.Default

            If str = "" Then
                If MsgBoxDX("Are you sure you would like to delete '" & TermsName & "'?", "Delete: " & TermsName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Cursor = Cursors.WaitCursor
                    Try
                        str = VS.DeleteTerms(Username, Password, UserID, ID)
                        If str = "" Then
                            ' The row is taken before RemoveCurrent, because Current points at
                            ' another row afterwards.
                            Dim Row As DataRow = CType(BSTerms.Current, DataRowView).Row
                            BSTerms.RemoveCurrent()
                            ' RemoveCurrent only marks the row deleted in dsTerms. AcceptChanges
                            ' removes it outright, so the next SaveOnlineBookingSettings does not
                            ' send a delete the server has already done.
                            Row.AcceptChanges()
                        End If
                    Catch ex As Exception
                        Cursor = Cursors.Default
                        MsgBoxDX("Error deleting " & TermsName & ": " & str, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                    Cursor = Cursors.Default
                End If
            Else
                MsgBoxDX("Can not delete this set of terms and condition because the following properties are assigned: " & vbCrLf & vbCrLf & str, "Can not delete: " & TermsName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Copies the editor's HTML into the terms row at the grid's position, unless
    ''' BSTerms_CurrentChanged is filling the editor. The position is used as a row index into the
    ''' first table, which matches only while BSTerms is neither sorted nor filtered.
    ''' </summary>
    Private Sub HTMLEditor_HtmlChanged(sender As System.Object, e As System.EventArgs)
        If LoadingSettings = False Then
            dsTerms.Tables(0).Rows(BSTerms.Position)("Terms") = NewHTMLEditor.HtmlEditor.BodyHtml
        End If
    End Sub
    ''' <summary>
    ''' LoadingSettings brackets the load so the editor's change event does not write the same HTML
    ''' back and mark the row modified.
    ''' </summary>
    Private Sub BSTerms_CurrentChanged(sender As System.Object, e As System.EventArgs) Handles BSTerms.CurrentChanged
        LoadingSettings = True
        NewHTMLEditor.HtmlEditor.BodyHtml = BSTerms.Current("Terms")
        LoadingSettings = False
    End Sub
    ''' <summary>
    ''' Turning online booking on needs at least one terms set in bsTerms2. If one exists and no
    ''' terms are chosen, the first set's ID becomes the default. If none exists, AllowOnlineBooking
    ''' is reset to 0 and the user is told to add terms first. Both cases write to row 0 of the
    ''' settings table.
    ''' </summary>
    Private Sub ckAllowOnlineBookings_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckAllowOnlineBookings.CheckedChanged
        If ckAllowOnlineBookings.Checked Then
            If bsTerms2.Count > 0 Then
                If GridTermsList.Text = "" Then
                    Dim tid As Integer = dsTerms2.Tables(0).Rows(0)("ID")
                    dsOnlineBookingSettings.Tables(0).Rows(0)("MCTermsAndConditions") = tid
                End If
            Else
                dsOnlineBookingSettings.Tables(0).Rows(0)("AllowOnlineBooking") = 0
                MsgBoxDX("You can not enable this function until you have defined at least one set of terms and conditions, which you can then apply to the property." & vbCrLf & vbCrLf & "You can add a set of terms and conditions from the 'Terms and Conditions' tab.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles NewHTMLEditor's HTMLChanged event with the same guarded write-back as
    ''' HTMLEditor_HtmlChanged.
    ''' </summary>
    Private Sub NewHTMLEditor_HTMLChanged() Handles NewHTMLEditor.HTMLChanged
        If LoadingSettings = False Then
            dsTerms.Tables(0).Rows(BSTerms.Position)("Terms") = NewHTMLEditor.HtmlEditor.BodyHtml
        End If
    End Sub
End Class
