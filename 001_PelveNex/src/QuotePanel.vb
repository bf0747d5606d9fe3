''' <summary>
''' A user control that asks the VS service for property price quotes for chosen dates and filters,
''' shows them in a grid with an HTML price breakdown of the focused row, and can post that row back
''' as a saved quote. The constructor restores the saved grid layout and shows or hides the rate set
''' and agent pickers from the eUser flags, and Load sets default dates and fills the lookup
''' sources. Quote fills BSPropertyQuotes and then calls ShowQuotes, and SaveQuote reads its current
''' row. The focused row in BSPropertyQuotes is the state that the grid, the breakdown text box, the
''' booking panel and SaveQuote all share.
''' </summary>
Public Class QuotePanel
    Inherits DevExpress.XtraEditors.XtraUserControl

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        pnlControls.Dock = DockStyle.Fill
        ' The layout is restored before any data is bound, so saved column settings apply as soon
        ' as the panel is first shown.
        LoadGridLayout()

        ' Forcing EditValue to 0 while the picker is hidden means Quote always sends rate set 0
        ' for these users, and 0 is also the ID Load gives the added default row.
        If eUser.MC = False Then
            lblRateSet.Visible = False
            gleRateSet.Visible = False
            gleRateSet.EditValue = 0
        End If

        ' The agent picker is shown only when both flags are true, which matches the condition
        ' Load uses to fill its data source.
        If eUser.MC = True And eUser.HasSupersiteAgents Then
            lblQuoteAsSupersiteAgent.Visible = True
            gleSupersiteAgent.Visible = True
        Else
            lblQuoteAsSupersiteAgent.Visible = False
            gleSupersiteAgent.Visible = False
        End If

    End Sub

    Sub LoadGridLayout()
        Dim sFilename As String = ApplicationDataFolder & "QuotesGridLayout.xml"
        ' With no saved file the designer layout stays, and any error while restoring is swallowed
        ' so that a bad file cannot stop the panel from opening.
        If My.Computer.FileSystem.FileExists(sFilename) Then
            Try
                GridView1.RestoreLayoutFromXml(sFilename)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' This writes the same file that LoadGridLayout reads, and any write error is ignored.
    ''' </summary>
    Sub SaveGridLayout()
        Dim sFilename As String = ApplicationDataFolder & "QuotesGridLayout.xml"
        Try
            GridView1.SaveLayoutToXml(sFilename)
        Catch ex As Exception

        End Try
    End Sub


    Sub Quote()
        If eUser.VersionDetails.CylavioVersion = CylavioS.enumCylavioVersion.Managed Then
            btnSaveQuotePopup.Visible = False
        Else
            btnSaveQuotePopup.Visible = True
        End If

        Try
            Me.Cursor = Cursors.WaitCursor


            Dim iPropertyID As Integer
            ' An EditValue of 1 quotes a single property: the one picked in gleSelectedProperty,
            ' or PropertyID when the picker is still 0. Any other choice sends 0.
            If radQuoteProperties.EditValue = 1 Then
                If gleSelectedProperty.EditValue = 0 Then
                    iPropertyID = PropertyID
                Else
                    iPropertyID = gleSelectedProperty.EditValue
                End If
            Else
                iPropertyID = 0
            End If

            Dim iSupersiteID As Integer

            If gleSupersiteAgent.EditValue Is Nothing Then
                iSupersiteID = 0
            Else
                ' Val returns 0 for text that does not start with a number, so an unparsable agent
                ' value is sent as no agent.
                iSupersiteID = Val(gleSupersiteAgent.EditValue.ToString)
            End If

            ' The times on both dates have already been fixed to 16:00 and 10:00 by the
            ' EditValueChanging handlers, and the date kind is cleared before sending.
            Dim ds As DataSet = VS.WebGetQuotes(Username, Password, UserID, ConvertDateKindToUnspecified(CDate(dtArrive.EditValue)), ConvertDateKindToUnspecified(CDate(dtDepart.EditValue)), chkPoolHeat.Checked, iPropertyID, cmbBedrooms.EditValue, cmbSleeps.EditValue, iSupersiteID, gleRateSet.EditValue, 0)

            BSPropertyQuotes.DataSource = ds.Tables("Properties")
            BindQuote()
            ' This refocuses the row for the module-level PropertyID so that ShowQuotes shows that
            ' property when it is in the results.
            BSPropertyQuotes.Position = BSPropertyQuotes.Find("propertyID", PropertyID)

            If eUser.MC = False Then
                'Replace the column caption with the category specific column caption
                GridView1.Columns("Currency1I").Caption = CurrencySymbol & " inc tax"
            End If

            ShowQuotes()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset on the error path too, because the reset in the Try block is
            ' skipped once an exception is thrown.
            Me.Cursor = Cursors.Default
            Dim sError As String = ex.Message
            XtraMessageBox.Show("An error occurred getting quote: " & sError, "Error getting quote", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Sub BindQuote()

        ' The Static flag lasts across calls, so the binding is added only on the first Quote,
        ' since adding a second binding to the same property raises an exception.
        Static bound As Boolean
        If bound = False Then
            txtPriceBreakdown.DataBindings.Add("EditValue", BSPropertyQuotes, "Breakdown")
            bound = True
        End If

    End Sub



    Private Sub btnQuote_Click(sender As System.Object, e As System.EventArgs) Handles btnQuote.Click
        ' Settings are saved before the request is made, so a failed quote does not lose them.
        frmCylavio.SaveAllSettings()
        Quote()
    End Sub

    Private Sub Quote_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The default stay starts one month from now and lasts 14 days, and both assignments pass
        ' through the Changing handlers that set the times.
        dtArrive.EditValue = DateAdd(DateInterval.Month, 1, Now)
        dtDepart.EditValue = DateAdd(DateInterval.Day, 14, dtArrive.EditValue)
        webUS.DocumentText = "Not yet quoted"
        Me.Cursor = Cursors.WaitCursor
        If eUser.MC = True And eUser.HasSupersiteAgents = True Then
            Dim ds As DataSet = VS.GetBookingAgentList(Username, Password, UserID)
            gleSupersiteAgent.Properties.DataSource = ds.Tables(0)
        End If

        If eUser.MC = True Then
            Dim ds As DataSet = VS.GetRateSets(Username, Password, UserID)
            ' A row with ID 0 is added to the fetched rate sets so that the default rate set can
            ' be picked like any other.
            Dim drNewRow As DataRow = ds.Tables(0).NewRow
            drNewRow("ID") = 0
            drNewRow("SetName") = " Default Rate Set"
            ds.Tables(0).Rows.Add(drNewRow)
            gleRateSet.Properties.DataSource = ds.Tables(0)
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Sub UpdateDays()
        ' If departure is before arrival it is moved to arrival plus 7 days. That assignment
        ' raises the Changed event again, and on the second pass the condition is false.
        If dtDepart.EditValue < dtArrive.EditValue Then
            dtDepart.EditValue = DateAdd(DateInterval.Day, 7, dtArrive.EditValue)
        End If
        Try
            ' For example, 1 Jun 16:00 to 8 Jun 10:00 gives a DateDiff of 7 day boundaries, plus
            ' 1, so it shows "(8 nights)". The Catch covers empty date values.
            lblNights.Text = "(" & DateDiff("d", dtArrive.EditValue, dtDepart.EditValue) + 1 & " nights)"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dtArrive_EditValueChanged(sender As Object, e As System.EventArgs) Handles dtArrive.EditValueChanged
        UpdateDays()
    End Sub

    Private Sub dtDepart_EditValueChanged(sender As Object, e As System.EventArgs) Handles dtDepart.EditValueChanged
        UpdateDays()
    End Sub

    Private Sub dtArrive_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dtArrive.EditValueChanging
        ' Formatting with a fixed time and converting the text back to Date pins every arrival to
        ' 16:00, and the departure handler does the same with 10:00.
        Dim d As Date = e.NewValue
        d = d.ToString("dd MMM yyyy 16:00")
        e.NewValue = d
    End Sub
    Private Sub dtDepart_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dtDepart.EditValueChanging
        Dim d As Date = e.NewValue
        d = d.ToString("dd MMM yyyy 10:00")
        e.NewValue = d
    End Sub

    Private Sub BSPropertyQuotes_CurrentChanged(sender As Object, e As System.EventArgs) Handles BSPropertyQuotes.CurrentChanged
    End Sub

    Sub ShowQuotes()
        If BSPropertyQuotes.Position >= 0 Then
            ' Booking is allowed only when the price including tax is positive and the row reports
            ' availability.
            If BSPropertyQuotes.Current("currency1I") > 0 And BSPropertyQuotes.Current("Availability") Then
                pnlAddAsBooking.Enabled = True
            Else
                pnlAddAsBooking.Enabled = False
            End If
            webUS.DocumentText = BSPropertyQuotes.Current("currency1html")
        Else
            ' With no current row the panel is disabled and the breakdown is cleared, so nothing
            ' stale stays on screen.
            pnlAddAsBooking.Enabled = False
            webUS.DocumentText = ""
        End If

    End Sub

    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ShowQuotes()
    End Sub

    Private Sub btnSaveQuote_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveQuote.Click

        SaveQuote()

    End Sub

    Public Sub SaveQuote()
        ' In demo mode nothing is saved and no message is shown.
        If DemoMode = True Then Exit Sub
        If BSPropertyQuotes.Position >= 0 Then
            Me.Cursor = Cursors.WaitCursor
            Dim curBaseRentalAmount, curBaseCleaningFeeAmount, curBasePoolHeatAmount, curBaseBookingFeeAmount As Decimal
            Dim iPropID As Integer
            Dim dclNetRentalAmount As Decimal
            Try
                ' A missing column or a DBNull value here throws, and the Catch below reports it
                ' as a save error.
                curBaseRentalAmount = BSPropertyQuotes.Current("BaseRentalAmount")
                curBaseCleaningFeeAmount = BSPropertyQuotes.Current("BaseCleaningFeeAmount")
                curBaseBookingFeeAmount = BSPropertyQuotes.Current("BaseBookingFeeAmount")
                curBasePoolHeatAmount = BSPropertyQuotes.Current("BasePoolHeatAmount")
                iPropID = BSPropertyQuotes.Current("PropertyID")
                dclNetRentalAmount = BSPropertyQuotes.Current("NetRentalRate")

                'result as integer for result of the quote
                'If result = -1 then Res unsuccessfull

                Dim iResult As Integer = VS.AddQuoteOrBooking(Username, Password, UserID, eUser.AccessControl.UserID, iPropID, txtQuoteGuestName.Text, txtQuoteEmail.Text, txtQuoteTelephone.Text, "", Nothing,
                                                              ConvertDateKindToUnspecified(dtArrive.DateTime), ConvertDateKindToUnspecified(dtDepart.DateTime),
                                                              chkPoolHeat.Checked, curBaseRentalAmount, curBaseCleaningFeeAmount, curBasePoolHeatAmount, curBaseBookingFeeAmount, Not eUser.MC,
                                                              True, False, 0, 0, 0, False, Nothing, dclNetRentalAmount, 0, CInt(IIf(IsDBNull(gleSupersiteAgent.EditValue), 0, gleSupersiteAgent.EditValue)),
                                                                 0, "", "", 0, "", False, "", False, Date.Now.Date, False, -1)
                ' The guest fields are cleared and the popup is closed before the result is
                ' checked, so they are reset even when the save is refused.
                Me.Cursor = Cursors.Default


                txtQuoteEmail.Text = ""
                txtQuoteGuestName.Text = ""
                txtQuoteTelephone.Text = ""
                btnSaveQuotePopup.HideDropDown()

                ' -1 and -2 are refusal codes and any other value is taken as the new reference,
                ' which is then passed to frmTotalBookingSummary as BookingID.
                If iResult = -1 Then
                    MsgBoxDX("This property does not have availability for the selected dates", "No Availability", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf iResult = -2 Then
                    MsgBoxDX("The selected Supersite agent is not configured to place bookings in selected property.", "Check Supersite Agent Permissions", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                Status("Save quote ref: " & iResult)
                Dim sMsg As String = "This quote has been saved with reference: " & iResult & vbCrLf & vbCrLf
                sMsg += "Would you like to view / edit / email the quote details now?"
                If MsgBoxDX(sMsg, "View / Edit Saved Quote Ref " & iResult & "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim f As New frmTotalBookingSummary
                    f.BookingID = iResult
                    f.ShowDialog()
                    f.Dispose()
                End If


            Catch ex As Exception
                ' The cursor is reset here because the reset above is skipped when the service
                ' call or a row read throws.
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving / emailing quote: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub
    Private Sub LabelControl7_Click(sender As System.Object, e As System.EventArgs) Handles lblRateSet.Click

    End Sub

    Private Sub GridLookUpEdit1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles gleRateSet.EditValueChanged

    End Sub

    Private Sub QuotePanel_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        ' The property list is copied again from frmCylavio.PL each time visibility changes, so
        ' the picker follows that form's current data source.
        gleSelectedProperty.Properties.DataSource = frmCylavio.PL.Properties.DataSource
    End Sub

    Private Sub radQuoteProperties_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles radQuoteProperties.SelectedIndexChanged
        ' The single-property picker is shown only while the option value 1 is chosen, which
        ' matches the test in Quote.
        gleSelectedProperty.Visible = radQuoteProperties.EditValue = 1
    End Sub
End Class
