' Loads one property's bookings from the VS service into dsBookings and shows them through
' BSBookings in GridView1 and in the detail editors bound to that same source. GetBookings fills
' the category, referrer, agent and requirement lookups, fetches the bookings, warns when two
' non-cancelled bookings clash, then either keeps the grid where it was or jumps to the first
' upcoming booking and collapses past-year groups. Each change of current row runs
' BSBookings_CurrentChanged. That handler saves pending guest, clean and option edits, reloads the
' guest list (whose counts CountMembers writes back into the row), ticks the requirement checklist
' and sets what the user may edit. CancelBooking and RefreshBookings both finish by reloading
' through GetBookings.
#Region "Imports"
Imports PelveNex.CylavioWS
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports Vintasoft.Twain
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.XtraRichEdit.Forms.RibbonForms
Imports DevExpress.Office.Services
Imports DevExpress.Office.Services.Implementation
Imports DevExpress.Utils
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors.Mask

#End Region

Partial Public Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Binds every detail editor to BSBookings. The Static flag lives per instance, so later calls
    ''' do nothing; adding a second binding for the same EditValue property would throw.
    ''' </summary>
    Sub BindBookings()
        Static bound As Boolean
        If bound = True Then
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        ' Each editor follows the named column of the current row, so moving Position refreshes
        ' them all and user edits flow back into the row.
        txtName.DataBindings.Add("EditValue", BSBookings, "name")
        txtBookingID.DataBindings.Add("EditValue", BSBookings, "ID")
        txtSupplierRef.DataBindings.Add("EditValue", BSBookings, "AgentBookingRef")
        txtImportedBookingRef.DataBindings.Add("EditValue", BSBookings, "ImportedBookingRef")
        dteArrive.DataBindings.Add("EditValue", BSBookings, "datefrom")
        dteDepart.DataBindings.Add("EditValue", BSBookings, "dateto")
        dteDateBooked.DataBindings.Add("EditValue", BSBookings, "DateAdded")
        txtEmail.DataBindings.Add("EditValue", BSBookings, "email")
        txtLBC.DataBindings.Add("EditValue", BSBookings, "LBC")
        ckDepositReceived.DataBindings.Add("EditValue", BSBookings, "depositpaid")
        ckBFSent.DataBindings.Add("EditValue", BSBookings, "BFSent")
        ckBFReceived.DataBindings.Add("EditValue", BSBookings, "bfreceived")
        ckBalanceReceived.DataBindings.Add("EditValue", BSBookings, "balancepaid")
        ckSecDepReceived.DataBindings.Add("EditValue", BSBookings, "secdeppaid")
        ckDirectionsSent.DataBindings.Add("EditValue", BSBookings, "directionssent")
        ckSecDepReturned.DataBindings.Add("EditValue", BSBookings, "secdepreturned")
        txtReferrer.DataBindings.Add("EditValue", BSBookings, "referrer")
        gleReferrer.DataBindings.Add("EditValue", BSBookings, "ReferrerContactID")
        gleAgent.DataBindings.Add("EditValue", BSBookings, "BookingAgentUserID")
        ckReferrerPaid.DataBindings.Add("EditValue", BSBookings, "referrerpaid")
        ckCancelled.DataBindings.Add("EditValue", BSBookings, "cancelled")
        txtComments.DataBindings.Add("EditValue", BSBookings, "comments")
        txtPrivateComments.DataBindings.Add("EditValue", BSBookings, "PrivateComments")
        txtBookingRequirements.DataBindings.Add("EditValue", BSBookings, "bookingrequirements")
        txtTelephone.DataBindings.Add("EditValue", BSBookings, "telephone")
        txtAddress.DataBindings.Add("EditValue", BSBookings, "address")
        ' These two bindings are the path by which CountMembers' guest counts reach the booking
        ' row.
        numAdults.DataBindings.Add("EditValue", BSBookings, "NumAdults")
        numChildren.DataBindings.Add("EditValue", BSBookings, "NumChildren")
        ckLateCheckout.DataBindings.Add("EditValue", BSBookings, "LateCheckout")
        ckEarlyCheckin.DataBindings.Add("EditValue", BSBookings, "EarlyCheckin")
        cmbArrivalTime.DataBindings.Add("EditValue", BSBookings, "ArrivalTime")
        cmbDepartureTime.DataBindings.Add("EditValue", BSBookings, "DepartureTime")
        cmbBookingCategory.DataBindings.Add("EditValue", BSBookings, "BookingCategory")

        txtArrivalInfo.DataBindings.Add("EditValue", BSBookings, "ArrivalInfo")
        txtDepartureInfo.DataBindings.Add("EditValue", BSBookings, "DepartureInfo")

        Cursor = Cursors.Default

        bound = True

    End Sub

    Sub LoadPartyMembers()
        Try

            ' Position is -1 on an empty list, and Current would then fail; in that case
            ' bsPartyMembers keeps whatever guest list it already held.
            If BSBookings.Position >= 0 Then
                dsPartyMembers = VS.GetPartyMembers(Username, Password, OwnerUserID, BSBookings.Current("ID"), PropertyID)
                bsPartyMembers.DataSource = dsPartyMembers.Tables(0)
                ' Counting runs only after this booking's guests have been loaded.
                CountMembers()
            End If

        Catch ex As Exception

            MsgBoxDX("LoadPartyMembers: Error reading party members: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' Counts guests as adults when GuestAge is null or blank, and as children otherwise. For
    ''' example, three rows with GuestAge null, "" and "7" give 2 adults and 1 child, and the tab
    ''' reads "Guests (2/1)". Deleted rows are skipped because reading their fields throws.
    ''' </summary>
    Sub CountMembers()


        Try
            Dim Adults As Integer = 0
            Dim Children As Integer = 0

            Dim r As DataRow

            For Each r In dsPartyMembers.Tables(0).Rows
                If r.RowState <> DataRowState.Deleted Then
                    If r.IsNull("GuestAge") Then
                        Adults += 1
                    Else
                        If r("GuestAge").ToString.Trim = "" Then
                            Adults += 1
                        Else
                            Children += 1
                        End If
                    End If
                End If
            Next

            tabGuestList.Text = "Guests (" & CStr(Adults) & "/" & Children & ")"


            Dim tt As Integer = Adults + Children

            ' With a guest list present, its counts overwrite and lock the spinners. With none,
            ' the spinners are unlocked and keep the row's own values; EndEdit commits the row in
            ' both cases.
            If tt > 0 Then
                numAdults.EditValue = Adults
                numChildren.EditValue = Children
                BSBookings.EndEdit()
                numAdults.Enabled = False 'do not update the # of guests if there is a guest list
                numChildren.Enabled = False

            Else
                numAdults.Enabled = True
                numChildren.Enabled = True
                BSBookings.EndEdit()

            End If


        Catch ex As Exception
            ' Failures here only reach debug output, leaving the tab caption and counts as they
            ' were.
            Debug.Print("CountMembers: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every row change. The three saves come before anything is reloaded, while
    ''' dsPartyMembers and the other detail data still belong to the row being left.
    ''' </summary>
    Private Sub BSBookings_CurrentChanged(sender As Object, e As EventArgs) Handles BSBookings.CurrentChanged
        Try
            Dim s As String
            Dim i As Integer
            Dim x As String


            ' Paired with EndUpdate after the Try block, so the tab control is released even when
            ' an error is caught.
            tabBookingDetails.BeginUpdate()
            SavePartyMembers()
            SaveCleans()
            SaveBookedOptions()
            Cursor = Cursors.WaitCursor

            ' Checks the whole table's row count, not just the current position.
            If dsBookings.Tables("bookings").Rows.Count > 0 Then
                tabBookingDetails.Enabled = True
                LoadPartyMembers()
            Else
                tabBookingDetails.Enabled = False
            End If

            Cursor = Cursors.WaitCursor

            If BSBookings.Position >= 0 Then

                ' A null bookingrequirements cannot be cast to String, so such a row ends in the
                ' "Error 1" message.
                s = BSBookings.Current("bookingrequirements")
                ChangingRow = True

                ' An item is ticked when its code appears anywhere inside the stored text: with s
                ' = "AB,CD" an item coded "CD" is ticked. The length test matters because every
                ' string contains the empty string, so an empty code would otherwise always be
                ' ticked.
                For i = 0 To ckBookingRequirements.Items.Count - 1
                    x = ckBookingRequirements.Items(i).Value

                    If x.Length > 0 Then

                        If s.Contains(x) = True Then
                            ckBookingRequirements.SetItemChecked(i, True)
                        Else
                            ckBookingRequirements.SetItemChecked(i, False)
                        End If
                    Else
                        ckBookingRequirements.SetItemChecked(i, False)
                    End If
                Next
                ChangingRow = False
                UpdatePartySize()

                ' Cleans are fetched only when their tab is already showing.
                If tabBookingDetails.SelectedTabPage.Name = "tabClean" Then
                    GetCleans()
                End If


                btnAddClean.Enabled = True

            Else

                btnAddClean.Enabled = False

            End If

            EnableDisableBookingEdits()

            ShowHideSupplierRef()

            CalcNights()
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("BSBookings_CurrentChanged, Error 1: " & ex.Message, "Oops!")

        End Try

        ' Sits outside the Try so it always balances BeginUpdate.
        tabBookingDetails.EndUpdate()
    End Sub

    ''' <summary>
    ''' Managed users may edit only bookings whose OwnerBooking is not 0. For other users, CRS
    ''' bookings lock the category and cancelled flag. The final call to BookingEditable also sets
    ''' btnDeleteBooking, so its argument, not the line before it, decides the delete button's final
    ''' state.
    ''' </summary>
    Sub EnableDisableBookingEdits()
        Try

            If eUser.IsUserManaged Then
                pnlPackLateWarning.Visible = False  'no special packlate bookings for non-MC users

                If BSBookings.Position >= 0 Then
                    If BSBookings.Current("OwnerBooking") = 0 Then
                        Me.BookingEditable(False)
                        If General.eUser.AllowOwnersToSeeOwnerBookingAmount Then
                            btnViewAmountToOwner.Visible = True
                        Else
                            btnViewAmountToOwner.Visible = False
                        End If
                    Else
                        Me.BookingEditable(True)
                    End If
                End If

            Else
                btnViewAmountToOwner.Visible = False

                If BSBookings.Position >= 0 Then
                    If BSBookings.Current("BookingCategory") = enumDefaultBookingCategories.CRS_Booking Then       'is a CRS booking
                        cmbBookingCategory.Properties.ReadOnly = True
                        ckCancelled.Properties.ReadOnly = True
                        btnDeleteBooking.Enabled = General.eUser.IsCylavioAdmin
                        btnGuestBookingConfirmation.Enabled = False
                        ' Admins can always edit; everyone else gets the row's CanMCEditBooking
                        ' value.
                        BookingEditable(If(eUser.IsCylavioAdmin, True, BSBookings.Current("CanMCEditBooking")))

                    Else
                        cmbBookingCategory.Properties.ReadOnly = False          'is not a CRS booking
                        ckCancelled.Properties.ReadOnly = False
                        btnDeleteBooking.Enabled = True
                        ' Category 43 keeps the rest editable but disables guest booking
                        ' confirmation.
                        If BSBookings.Current("BookingCategory") = 43 Then
                            btnGuestBookingConfirmation.Enabled = False
                        Else
                            btnGuestBookingConfirmation.Enabled = True
                        End If

                        BookingEditable(True)

                    End If


                    ' The packlate warning shows for both CRS categories, but only for users who
                    ' are not managed.
                    If BSBookings.Current("BookingCategory") = enumDefaultBookingCategories.CRS_PacklateBooking Or BSBookings.Current("BookingCategory") = enumDefaultBookingCategories.CRS_Booking Then
                        pnlPackLateWarning.Visible = True
                    Else
                        pnlPackLateWarning.Visible = False
                    End If
                End If
            End If

            ' Applies to both user types: blackout bookings have no rate details to open.
            If BSBookings.Position >= 0 Then
                If BSBookings.Current("BookingCategory") = enumDefaultBookingCategories.BlackoutDates Then
                    btnRateDetails.Enabled = False
                Else
                    btnRateDetails.Enabled = True
                End If

            End If


        Catch ex As Exception
            MsgBox("Error 3: " & ex.Message)
        End Try
      
    End Sub

    ''' <summary>
    ''' When locking, it first switches to tabGeneral and then disables the whole detail tab, the
    ''' grid's date and name columns, and the move, delete and print buttons. Errors are swallowed.
    ''' </summary>
    Sub BookingEditable(TF As Boolean)
        Try


            If TF = False Then
                tabBookingDetails.SelectedTabPage = tabGeneral
            End If

            tabBookingDetails.Enabled = TF

            grpCheckInOut.Enabled = TF

            gleAgent.Enabled = TF


            btnMove.Enabled = TF

            colDateFrom.OptionsColumn.AllowEdit = TF
            colDateTo.OptionsColumn.AllowEdit = TF
            colName.OptionsColumn.AllowEdit = TF

            btnDeleteBooking.Enabled = TF
            btnPrintBooking.Enabled = TF

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The table is used twice. bsBookingCategories gets the original, and the combo gets a copy in
    ''' its own BindingSource, so the filter for non-MC users narrows only the combo's list.
    ''' </summary>
    Sub GetBookingCategories()

        Cursor = Cursors.WaitCursor
        Try
            Dim dsBookingCategories = VS.GetBookingCategories(UserID)
            bsBookingCategories.DataSource = dsBookingCategories.Tables(0)
            Dim bs As New BindingSource
            bs.DataSource = dsBookingCategories.Tables(0).Copy

            If eUser.MC = False Then
                'remove all the non-owner booking from the list
                bs.Filter = "OwnerBooking=-1"
            End If

            cmbBookingCategory.Properties.DataSource = bs
            cmbBookingCategory.Properties.ValueMember = "ID"
            cmbBookingCategory.Properties.DisplayMember = "Description"
        
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error reading booking categories: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' With ResetPosition False the grid is frozen during the reload, and the jump to an upcoming
    ''' booking and the group collapsing are skipped.
    ''' </summary>
    Sub GetBookings(Optional ResetPosition As Boolean = True)

        ShowPleaseWait("Loading ...")
        ' Gives the please-wait panel a chance to paint before the blocking service calls.
        Application.DoEvents()
        GetBookingCategories()
        If eUser.MC Then GetReferrers()

        If ResetPosition = False Then GridView1.BeginUpdate()

        If eUser.MC Or eUser.IsUserManaged Then
            Cursor = Cursors.WaitCursor
            Dim dsBookingRequirements = VS.GetBookingRequirements(Username, Password, UserID)
            Cursor = Cursors.Default
            ckBookingRequirements.Items.Clear()
            ' Each checklist item takes the requirement's code as its value and its Item text as
            ' its caption; BSBookings_CurrentChanged later matches those codes against the
            ' booking.
            For Each r As DataRow In dsBookingRequirements.Tables("bookingrequirements").Rows
                Dim Description As String = r("Item")
                Dim ID As String = r("code")
                ckBookingRequirements.Items.Add(ID, Description, CheckState.Unchecked, True)
            Next

            If dsBookingRequirements.Tables("bookingrequirements").Rows.Count = 0 Then
                ckBookingRequirements.Enabled = False
            End If
        Else
            ' Users who are neither MC nor managed never see the checklist, so it stays empty and
            ' the per-row tick loop does nothing.
            ckBookingRequirements.Visible = False

        End If



        Try

            Cursor = Cursors.WaitCursor
            ' Only bookings from the dtShowBookingsSince date onward are fetched; the date is sent
            ' with its kind set to unspecified.
            Dim ds As DataSet = VS.GetBookings(Username, Password, OwnerUserID, UserID, PropertyID, True, 0, False, ConvertDateKindToUnspecified(dtShowBookingsSince.EditValue))
            dsBookings = ds
            ' Mono shows the row at the old position of a shorter new list before moving it.
            If ResetPosition Then BSBookings.Position = 0
            BSBookings.DataSource = dsBookings.Tables("bookings")
            'alert when two bookings that are not cancelled overlap
            Dim Live = dsBookings.Tables("bookings").Rows.Cast(Of DataRow).Where(Function(b) b("Cancelled") = 0).ToList
            Dim Clash = (From b1 In Live From b2 In Live Where b1("ID") < b2("ID") AndAlso DateClash(b1("DateFrom"), b1("DateTo"), b2("DateFrom"), b2("DateTo"), enumDateBandType.Booking)).FirstOrDefault
            If Clash IsNot Nothing Then Alert("You have overlapping bookings", "Bookings " & Clash.b1("ID") & " and " & Clash.b2("ID") & " overlap")

            Application.DoEvents()
            Cursor = Cursors.Default
            
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error 2: " & ex.Message, "Oops!")
        End Try

        ' Makes the grid build its rows before EndUpdate and before TopRowIndex reads the focused
        ' handle.
        If ResetPosition = False Then GridControl1.ForceInitialize()

        Try

            If ResetPosition Then

                Dim id As Integer = 0
                Dim r2 As DataRow

                ' The first match in the table's row order wins, so the chosen booking depends on
                ' the order the service returns. A matching booking whose ID is 0 or below falls
                ' through to MoveLast.
                For Each r2 In dsBookings.Tables("bookings").Rows
                    If r2("DateFrom") >= Date.Today And r2("Cancelled") = 0 Then  'move to the first booking in the future
                        id = r2("ID")  'this it the bookingID that we are moving to
                        Exit For
                    End If
                Next
                If id > 0 Then
                    BSBookings.Position = BSBookings.Find("ID", id) 'go to the first booking in the future
                Else
                    BSBookings.MoveLast()      'if there are no future bookings, move to the last past booking
                End If

                CollapseGroups()

            End If
        Catch ex As Exception
        End Try
        If ResetPosition = False Then GridView1.EndUpdate()
        ' Scrolls the focused booking to the top of the grid in both modes.
        GridView1.TopRowIndex = GridView1.FocusedRowHandle
        HidePleaseWait()
    End Sub

    'New for version 12.0.0
    Sub CollapseGroups()
        'this collapses all the old year groupings in the booking manager screen - new code for version 12.0.0
        Try

            ' Group rows have negative handles counting down from -1, so the loop walks -1, -2, …
            ' until a handle is invalid. A group whose DateFrom value falls in an earlier calendar
            ' year is collapsed, while the current year's groups stay open. Exceptions are not
            ' caught here; GetBookings' empty Catch absorbs them.
            GridView1.ExpandAllGroups()

            Dim i As Integer = -1
            While GridView1.IsValidRowHandle(i)
                Dim Year As Date = GridView1.GetGroupRowValue(i, GridView1.Columns("DateFrom"))
                If Year.Year < Date.Now.Year Then
                    GridView1.CollapseGroupRow(i)
                End If

                i -= 1
            End While

        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Fills two lookups: referrers from the agent contacts, and the booking-agent list for
    ''' gleAgent.
    ''' </summary>
    Sub GetReferrers()
        Cursor = Cursors.WaitCursor
        Try
            Dim ds As DataSet = VS.GetContactsAgentsOnly(Username, Password, UserID)
            gleReferrer.Properties.DataSource = ds.Tables(0)

            Dim ds2 As DataSet = VS.GetBookingAgentList(Username, Password, UserID)
            gleAgent.Properties.DataSource = ds2.Tables(0)
        Catch ex As Exception

            Cursor = Cursors.Default
            MsgBoxDX("Error getting referrers (agents): " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        Cursor = Cursors.Default
    End Sub

    Sub GotoBooking(BookingID As Integer)

        ' Find returns -1 when the booking was not loaded, for instance when it falls before the
        ' dtShowBookingsSince date.
        Dim i As Integer = BSBookings.Find("ID", BookingID)

        If i >= 0 Then
            BSBookings.Position = i
        Else
            Cursor = Cursors.Default
            MsgBoxDX("Unable to locate the requested Booking. This may be because the date range you have specified " & Environment.NewLine & "in the filter in Bookings Manager does not go back far enough.", "Search Booking")
        End If

    End Sub

    ''' <summary>
    ''' GetBookings with its default ResetPosition moves to the first upcoming booking, so the
    ''' remembered ID is used to return to the booking that was current.
    ''' </summary>
    Sub RefreshBookings()
        Cursor = Cursors.WaitCursor

        Dim bookingID As Integer = BSBookings.Current("ID")
        GetBookings()
        BSBookings.Position = BSBookings.Find("ID", bookingID)
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Non-admins cannot cancel CRS bookings. In DemoMode the user still confirms, but the service
    ''' is never called. A non-empty Result is the service's error text. The list is reloaded either
    ''' way, which moves the position by the usual upcoming-booking rule.
    ''' </summary>
    Public Sub CancelBooking()
        If BSBookings.Current Is Nothing Then Exit Sub
        Dim BookingType As Integer = BSBookings.Current("BookingCategory")
        If BookingType = enumDefaultBookingCategories.CRS_Booking And Not General.eUser.IsCylavioAdmin Then
            MsgBoxDX("You can not cancel a CRS booking. Contact CRS if you have to remove this booking for any reason.", "CRS Booking")
            Exit Sub
        End If

        Dim BookerName As String = BSBookings.Current("name")
        Dim BookingID As Long = BSBookings.Current("ID")
        If BookingID > 0 Then
            If XtraMessageBox.Show("Are you sure you want to cancel this booking for " & BookerName & "?" & vbCrLf & vbCrLf & "This will permanently cancel the booking and can not be undone." & vbCrLf & "Any pending security deposits for this booking will be deleted.", "Cancel Booking - " & BookerName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                If DemoMode Then Exit Sub
                Cursor = Cursors.WaitCursor
                Dim Result As String = VS.CancelBooking(Username, Password, UserID, OwnerUserID, eUser.AccessControl.UserID, PropertyID, BookingID)
                Cursor = Cursors.Default
                If Result <> "" Then
                    XtraMessageBox.Show("Error deleting booking: " & Result, "Could not delete booking", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                GetBookings()

            End If
        End If
    End Sub


End Class
