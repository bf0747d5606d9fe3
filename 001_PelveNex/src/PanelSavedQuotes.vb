' Lists a user's saved quotes for a date range and optional quote reference, binds the selected
' quote's details to editors, manages quote types and edits an HTML template, all through calls on
' VS. GetQuotes reloads the quote grid, binds the detail controls once, then reloads quote types.
' SaveQuotes sends only the changed rows of the quotes and HTML DataSets, and it accepts them
' locally only when the service returns an empty string. ShowRateDetails saves first, then opens
' frmTotalBookingSummary, whose events write the grand total back into the current quote or reload
' the list. Quote types can be edited or deleted only when their UserID is above zero.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.ComponentModel

Public Class PanelSavedQuotes
    ''' <summary>
    ''' Filled by GetArchivedQuotes and replaced on each call to it.
    ''' </summary>
    Dim dsSavedQuotes As New DataSet
    Dim dsQuoteTypes As New DataSet
    ''' <summary>
    ''' Holds the quotes grid rows and tracks edits until SaveQuotes accepts them. Each GetQuotes
    ''' call replaces the whole DataSet, so edits not yet saved are dropped on refresh.
    ''' </summary>
    Dim dsQuotes As New DataSet
    Sub New()
        InitializeComponent()
        ' The default window runs from two months before today up to today. AddMonths-style
        ' clamping applies, so 31 May gives 31 March and 30 April gives the last day of February.
        dteStart.DateTime = DateAdd(DateInterval.Month, -2, Date.Now.Date)
        dteEnd.DateTime = Date.Now.Date
        txtQuoteRef.Text = ""
        tabSavedQuotes.Dock = DockStyle.Fill
    End Sub
    Public Sub GetArchivedQuotes()
        Dim datStart As Date = General.ConvertDateKindToUnspecified(dteStart.EditValue)
        Dim datEnd As Date = General.ConvertDateKindToUnspecified(dteEnd.EditValue)
        ' Val reads only the leading number, so "12abc" gives 12 and "" or "abc" gives 0. The
        ' Double result is then rounded into an Integer, so 12.5 becomes 12 and 13.5 becomes 14.
        Dim intQuoteRef As Integer = Val(txtQuoteRef.Text)
        Try
            Me.Cursor = Cursors.WaitCursor
            Status("Reading Saved Quotes")
            dsSavedQuotes = VS.GetSavedQuotes(Username, Password, UserID, datStart, datEnd, intQuoteRef)
            ' Only the first table of the returned DataSet is shown. An empty result set or a
            ' service failure ends in the Catch below.
            BSSavedQuotes.DataSource = dsSavedQuotes.Tables(0)
            Status("Saved Quotes Loaded")
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Public Sub GetQuotes()
        Dim datStart As Date = General.ConvertDateKindToUnspecified(dteStart.EditValue)
        Dim datEnd As Date = General.ConvertDateKindToUnspecified(dteEnd.EditValue)
        Dim intQuoteRef As Integer = Val(txtQuoteRef.Text)

        Try
            Me.Cursor = Cursors.WaitCursor
            Status("Reading Saved Quotes")
            ' The Quotes enum value asks the same service call for quotes instead of pending agent
            ' bookings.
            dsQuotes = VS.GetQuotesOrPendingAgentBookings(General.Username, General.Password, UserID, datStart, datEnd, intQuoteRef, CylavioWS.eGetQuotesType.Quotes)
            BSQuotes.DataSource = dsQuotes.Tables(0)
            ' BindControls runs after the DataSource is set, so the column names it binds to
            ' exist. Its flag makes later calls do nothing.
            BindControls()
            ' GetQuoteTypes has no handler of its own, so a failure there lands in this Catch
            ' after the quotes are already bound.
            GetQuoteTypes()
            Status("Saved Quotes Loaded")
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Dim dsQuoteToBookingHTML As New DataSet
    Dim BSQuoteToBookingHTML As New BindingSource
    ''' <summary>
    ''' Replaces the quote type list wholesale. Every caller wraps this in a Try, and callers that
    ''' need a particular row reselect it afterwards by ID.
    ''' </summary>
    Sub GetQuoteTypes()
        Me.Cursor = Cursors.WaitCursor
        dsQuoteTypes = VS.GetQuoteTypes(Username, Password, UserID)
        BSQuoteTypes.DataSource = dsQuoteTypes.Tables(0)
        Me.Cursor = Cursors.Default
    End Sub
    Sub SaveQuotes()
        If DemoMode Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' EndEdit pushes any pending control or grid edit into the DataSets, so that HasChanges
        ' sees it.
        BSQuotes.EndEdit()
        BSQuoteToBookingHTML.EndEdit()
        ' The quotes and the HTML template are saved independently, so a failure here still lets
        ' the HTML save run.
        If dsQuotes.HasChanges Then
            Try
                Status("Saving Quotes")
                ' GetChanges sends only added, modified or deleted rows. An empty return string
                ' means success, and any other text is the error.
                Dim strReturn As String = VS.SaveQuotes(Username, Password, UserID, dsQuotes.GetChanges)
                If strReturn = "" Then
                    Status("Quotes Saved")
                    ' Changes are accepted only on success, so rows that fail stay pending and are
                    ' sent again on the next save.
                    dsQuotes.AcceptChanges()
                Else
                    Me.Cursor = Cursors.Default
                    General.MsgBoxDX("Error saving quotes #1: " & strReturn, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                General.MsgBoxDX("Error saving quotes #2: " & ex.Message(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
        If dsQuoteToBookingHTML.HasChanges Then
            Try
                Status("Saving HTML")
                Dim strReturn As String = VS.SaveQuoteToBookingHTML(Username, Password, UserID, dsQuoteToBookingHTML.GetChanges)
                If strReturn = "" Then
                    Status("HTML Saved")
                    dsQuoteToBookingHTML.AcceptChanges()
                Else
                    Me.Cursor = Cursors.Default
                    General.MsgBoxDX("Error saving QuoteToBookingHTML #1: " & strReturn, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                General.MsgBoxDX("Error saving QuoteToBookingHTML #2: " & ex.Message(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Sub BindControls()
        ' A Static local lives for the life of this panel. BSQuotes itself is never replaced, only
        ' its DataSource, so the bindings survive reloads and adding them twice is avoided.
        Static blBoundControls As Boolean = False
        If blBoundControls = False Then
            lblQuoteReference.DataBindings.Add("Text", BSQuotes, "ID")
            lblGuestName.DataBindings.Add("Text", BSQuotes, "Name")
            txtEmailAddress.DataBindings.Add("Text", BSQuotes, "Email")
            txtTelephone.DataBindings.Add("Text", BSQuotes, "Telephone")
            txtArrivalDate.DataBindings.Add("EditValue", BSQuotes, "DateFrom")
            txtDepartureDate.DataBindings.Add("EditValue", BSQuotes, "DateTo")
            blBoundControls = True
        End If
    End Sub
    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        GetQuotes()
    End Sub
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        If DemoMode Then Exit Sub
        ' Position is -1 when the grid has no rows.
        If BSQuotes.Position < 0 Then Exit Sub
        If MsgBoxDX("Are you sure you would like to delete the selected Quote?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Try
                Dim intQuoteID As Integer = BSQuotes.Current("ID")
                ' The service needs both the VillaID and the ID of the current quote. On success,
                ' the list is reloaded so the deleted row disappears.
                Dim strReturn As String = VS.DeleteQuote2(Username, Password, UserID, BSQuotes.Current("VillaID"), intQuoteID)
                If strReturn = "" Then
                    GetQuotes()
                    Status("Quote Deleted")
                Else
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error deleting Quote: " & strReturn, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error deleting Quote: " & ex.Message(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub btnConfirmAddQuoteType_Click(sender As System.Object, e As System.EventArgs) Handles btnConfirmAddQuoteType.Click
        If DemoMode Then Exit Sub
        ' A name that is empty or only spaces adds nothing, but the dropdown below is still
        ' closed.
        If Not txtNewQuoteType.Text.Trim = "" Then
            Dim strQuoteType As String = txtNewQuoteType.Text.Trim
            Try
                Me.Cursor = Cursors.WaitCursor
                ' The new row's ID comes back from the service and is used to select the new type
                ' once the list is reloaded.
                Dim intRowID As Integer = VS.AddQuoteType(Username, Password, UserID, strQuoteType)
                GetQuoteTypes()
                SelectQuoteType(intRowID)
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error adding quote type: " & ex.Message(), "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
        btnAddQuoteType.HideDropDown()
    End Sub
    Private Sub btnConfirmEditQuoteType_Click(sender As System.Object, e As System.EventArgs) Handles btnConfirmEditQuoteType.Click
        If DemoMode Then Exit Sub
        If BSQuoteTypes.Position >= 0 And Not txtEditQuoteType.Text.Trim = "" Then
            ' Only types whose UserID is above zero may be edited. The same test gates the buttons
            ' in BSQuoteTypes_CurrentChanged.
            If BSQuoteTypes.Current("UserID") > 0 Then
                Dim strQuoteType As String = txtEditQuoteType.Text.Trim
                Try
                    Me.Cursor = Cursors.WaitCursor
                    Dim intRowID As Integer = BSQuoteTypes.Current("ID")
                    Dim strReturn As String = VS.SaveQuoteType(Username, Password, UserID, strQuoteType, intRowID)
                    ' The list is reloaded and the row reselected even when strReturn reports an
                    ' error, so the grid shows what the service holds. The message appears after
                    ' the cursor is reset.
                    GetQuoteTypes()
                    SelectQuoteType(intRowID)
                    Me.Cursor = Cursors.Default
                    If strReturn <> "" Then MsgBoxDX("Error editing quote type: " & strReturn, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error editing quote type: " & ex.Message(), "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If
        btnEditQuoteType.HideDropDown()
    End Sub
    Private Sub btnDeleteQuoteType_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteQuoteType.Click
        If DemoMode Then Exit Sub
        If BSQuoteTypes.Position >= 0 Then
            If BSQuoteTypes.Current("UserID") > 0 Then
                If MsgBoxDX("Are you sure you would like to delete the selected Quote Type?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Try
                        Me.Cursor = Cursors.WaitCursor
                        Dim intRowID As Integer = BSQuoteTypes.Current("ID")
                        Dim strReturn As String = VS.DeleteQuoteType(Username, Password, UserID, intRowID)
                        ' The list is reloaded whether or not deletion succeeded. Any error text
                        ' from the service is shown afterwards.
                        GetQuoteTypes()
                        Me.Cursor = Cursors.Default
                        If strReturn <> "" Then MsgBoxDX("Error deleting Quote Type: " & strReturn, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        MsgBoxDX("Error deleting Quote Type: " & ex.Message(), "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                End If
            End If
        End If
    End Sub
    Private Sub btnAddQuoteType_Click(sender As System.Object, e As System.EventArgs) Handles btnAddQuoteType.Click
        txtNewQuoteType.Text = ""
    End Sub
    Private Sub btnEditQuoteType_Click(sender As System.Object, e As System.EventArgs) Handles btnEditQuoteType.Click
        If BSQuoteTypes.Position >= 0 Then
            If BSQuoteTypes.Current("UserID") > 0 Then
                ' Prefills the editor with the current name and selects it, so typing replaces it.
                txtEditQuoteType.Text = BSQuoteTypes.Current("QuoteType")
                txtEditQuoteType.SelectAll()
            End If
        End If
    End Sub
    Private Sub BSQuoteTypes_CurrentChanged(sender As Object, e As System.EventArgs) Handles BSQuoteTypes.CurrentChanged
        ' The Edit and Delete buttons are enabled only for a selected row whose UserID is above
        ' zero, matching the checks in their handlers.
        If BSQuoteTypes.Position >= 0 Then
            If BSQuoteTypes.Current("UserID") > 0 Then
                btnEditQuoteType.Enabled = True
                btnDeleteQuoteType.Enabled = True
            Else
                btnEditQuoteType.Enabled = False
                btnDeleteQuoteType.Enabled = False
            End If
        Else
            btnEditQuoteType.Enabled = False
            btnDeleteQuoteType.Enabled = False
        End If
    End Sub
    Sub SelectQuoteType(RowID As Integer)
        ' Find returns the index of the row whose ID column equals RowID, and that index becomes
        ' the current position.
        BSQuoteTypes.Position = BSQuoteTypes.Find("ID", RowID)
    End Sub
    Private Sub BSQuotes_CurrentChanged(sender As Object, e As System.EventArgs) Handles BSQuotes.CurrentChanged
        If BSQuotes.Position >= 0 Then
            Dim datFrom As Date = BSQuotes.Current("DateFrom")
            ' Time parts are stripped because DateDiff counts whole elapsed days. For example, 10
            ' Jun 14:00 to 17 Jun 10:00 would give 6, but the dates alone give 7 nights.
            datFrom = datFrom.Date
            Dim datTo As Date = BSQuotes.Current("DateTo")
            datTo = datTo.Date
            Dim intNights As Integer = DateDiff(DateInterval.Day, CDate(datFrom), CDate(datTo))
            lblNights.Text = intNights
            btnAddQuoteAsBooking.Enabled = True
        Else
            btnAddQuoteAsBooking.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' WithEvents lets the handlers below receive events from whichever summary form
    ''' ShowRateDetails last created.
    ''' </summary>
    WithEvents F As frmTotalBookingSummary
    Sub QuoteTotalChanged(Total As Decimal) Handles F.GrandTotalChanged
        ' The value is written only when it differs, so that an unchanged total does not mark the
        ' row as modified for the next SaveQuotes.
        If BSQuotes.Current("TotalPriceCurrency1") <> Total Then
            BSQuotes.Current("TotalPriceCurrency1") = Total
        End If
    End Sub
    ''' <summary>
    ''' Both converting and deleting a quote on the summary form reload the quotes grid here.
    ''' </summary>
    Sub QuoteDeleted() Handles F.QuoteConvertedToBooking, F.QuoteDeleted
        GetQuotes()
    End Sub
    ''' <summary>
    ''' Double-clicking a grid row does the same as the Add As Booking button.
    ''' </summary>
    Private Sub btnAddQuoteAsBooking_Click(sender As System.Object, e As System.EventArgs) Handles btnAddQuoteAsBooking.Click, GridViewQuotes.DoubleClick
        ShowRateDetails()
    End Sub
    Sub ShowRateDetails()
        ' Pending quote and HTML edits are sent to the service before the summary form opens.
        SaveQuotes()
        If BSQuotes.Position >= 0 Then
            F = New frmTotalBookingSummary
            F.BookingID = BSQuotes.Current("ID")
            ' A quote ID of zero skips the dialog, but the form is still disposed.
            If F.BookingID <> 0 Then F.ShowDialog()
            F.Dispose()
        End If
    End Sub
    Private Sub tabSavedQuotes_SelectedPageChanging(sender As Object, e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tabSavedQuotes.SelectedPageChanging
        'binding
        If e.Page Is tbQuoteToBookingHTML Then
            Try
                Me.Cursor = Cursors.WaitCursor
                BSQuoteToBookingHTML.EndEdit()
                ' If the template has unsaved edits, the reload is skipped so that they are kept.
                ' Otherwise the template is fetched fresh on every visit.
                If Not dsQuoteToBookingHTML.HasChanges Then
                    dsQuoteToBookingHTML = VS.GetQuoteToBookingHTML(Username, Password, UserID)
                    BSQuoteToBookingHTML.DataSource = dsQuoteToBookingHTML.Tables(0)
                End If
                ' Static keeps this flag for the life of the panel, so BodyHtml is bound once.
                ' Each visit to the tab without unsaved edits reloads the DataSet and only
                ' replaces the DataSource of the same BindingSource.
                Static blBoundControls = False
                If Not blBoundControls Then
                    HTML1.HtmlEditor.DataBindings.Add("BodyHtml", BSQuoteToBookingHTML, "QuoteToBookingHTML")
                    blBoundControls = True
                End If
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving Quote to Booking HTML: " & ex.Message(), "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub
    Private Sub TokenClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
          lblBookingIDToken.Click, _
          lblDepartureDateToken.Click, _
          lblAmountToPayToken.Click, _
          lblBookingGrandTotalToken.Click, _
          lblArrivalDateToken.Click, _
          lblPropertyNameToken.Click, _
          lblGuestNameToken.Click
        'get string to insert
        Dim lbl As DevExpress.XtraEditors.LabelControl = TryCast(sender, DevExpress.XtraEditors.LabelControl)
        ' Each handled control is a LabelControl, so the TryCast yields a label here.
        Dim strToken As String = lbl.Text.Trim
        Dim rm As System.Text.RegularExpressions.Match
        ' Takes the first bracketed run of letters in the label text. For example, "Guest name
        ' [GuestName]" yields "[GuestName]", while brackets holding digits or spaces do not match.
        rm = System.Text.RegularExpressions.Regex.Match(strToken, "\[[a-zA-Z]+\]")
        If rm.Success Then
            'insert the token at the current cursor position of the HTML editor
            HTML1.WarnOnPaste = False
            Dim strContent As String = rm.Value
            ' The token is inserted at the editor's current cursor position, and focus is then
            ' returned to the editor.
            HTML1.HtmlEditor.Content.InsertText(strContent)
            HTML1.Focus()
            HTML1.WarnOnPaste = True
        End If
    End Sub
End Class
