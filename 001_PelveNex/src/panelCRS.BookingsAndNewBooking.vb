' Manages the reservation-booking screens of panelCRS: it fetches booking lists through VS, binds
' them to binding sources, and lets an admin user add or delete bookings from the admin list. The
' constructor decides which tabs the current user sees. After that, tabControl_SelectedPageChanged
' drives most loading: entering the admin tab fills the lookup editors and reloads the admin list,
' and entering tbQuaraVan reloads that list. Add and delete both end by calling
' GetCylavioBookingsAdmin, so dsAdminCylavioBookings and BSAdminCylavioBookings always reflect the
' server after a change. The current row of BSAdminCylavioBookings is shared state that drives
' button enabling and the delete path.
Imports PelveNex.PriceWatchWS
Imports PelveNex.PMSWS
Imports System.Xml
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.BarCodes
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit
Imports System.Net.Mail


Partial Public Class panelCRS
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Holds the result of the last non-admin list fetch; GetCylavioBookings replaces it on each
    ''' refresh and binds its first table to BSCylavioBookings.
    ''' </summary>
    Public dsCylavioBookings As New DataSet
    ''' <summary>
    ''' Replaced on every GetCylavioBookingsAdmin call; GotoBooking and the delete path read rows
    ''' through BSAdminCylavioBookings, which is bound to its first table.
    ''' </summary>
    Public dsAdminCylavioBookings As New DataSet
    Public dsEmailTemplates As New DataSet
    ''' <summary>
    ''' Overwritten by each ShowAvailableProperties call; an empty ReturnString is the success
    ''' signal before ReturnDS is read.
    ''' </summary>
    Public GetAvailableProperties As New CylavioWS.strucGetPropertiesAvailableForCylavioBookings
    Public PD As CylavioWS.strucAdminPropertyDetails = New CylavioWS.strucAdminPropertyDetails
    Public dsPacklateBookings As New DataSet
    ''' <summary>
    ''' Set once in the constructor and used there to decide which tabs are visible.
    ''' </summary>
    Public CRSAdmin As Boolean = False

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        tabControl.Dock = DockStyle.Fill
        SplitContainerControl1.Dock = DockStyle.Fill

        ' The saved grid layout is restored only if the file already exists, so the grid keeps its
        ' designer layout on first use.
        If File.Exists(ApplicationDataFolder & "CRSAdminBookingsLayout.xml") Then
            GridViewCRSAdminBookings.RestoreLayoutFromXml(ApplicationDataFolder & "CRSAdminBookingsLayout.xml")
        End If

        ' Gives the new-booking form default dates of one month ahead for arrival and a
        ' seven-night stay.
        ResetNewBookingDates()

        'Check if we are allowed to view bookings in admin mode
        CRSAdmin = VS.IsUserCylavioBookingAdmin(Username, Password, UserID)


        ' The later check on the two user IDs runs after this one and can hide tabAdmin again,
        ' even for an admin.
        If CRSAdmin = True Then
            tabAdmin.PageVisible = True
            wbEmail.Navigate("http://www.google.com/a/cylavio.com")

        Else
            tabAdmin.PageVisible = False
        End If

        ' The two listed user IDs see tbQuaraVan without admin rights.
        If CRSAdmin Or eUser.ID = 15426 Or eUser.ID = 18270 Then
            tbQuaraVan.PageVisible = True
        Else
            tbQuaraVan.PageVisible = False
        End If

        ' These users land directly on tbQuaraVan with every other booking tab hidden, whatever
        ' the admin result above.
        If eUser.ID = 15426 Or eUser.ID = 18270 Then

            'Hide the other tabs Not required at the moment
            tabBookings.PageVisible = False
            tabAdmin.PageVisible = False
            tbQuaraVan.PageVisible = True
            tbQuaraVanAvailabilityBook.PageVisible = False
            tabControl.SelectedTabPage = tbQuaraVan

        End If

        ' The pack-late date range defaults to one month either side of now.
        dtePackLateFrom.EditValue = DateAdd(DateInterval.Month, -1, Date.Now)
        dtePackLateTo.EditValue = DateAdd(DateInterval.Month, 1, Date.Now)
    End Sub


    ''' <summary>
    ''' Loads the current user's booking list into BSCylavioBookings, or shows an activation message
    ''' when the account lacks access.
    ''' </summary>
    Public Sub GetCylavioBookings()
        Dim FutureOnly As Boolean = False

        ' The comparison is case-insensitive because of ToLower, and it returns before the wait
        ' cursor is set, so no reset is needed here.
        If Username.ToLower = "quaravan" Then
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        ' Errors are shown to the user and swallowed, so callers such as btnRefresh_Click never
        ' see an exception.
        Try

            Dim Access As Boolean = VS.IsUserAllowedCylavioBookings(Username, Password, UserID)

            If Access = True Then
                dsCylavioBookings = VS.GetCylavioBookingsList(Username, Password, UserID, FutureOnly, 0, True)
                BSCylavioBookings.DataSource = dsCylavioBookings.Tables(0)
            Else
                Cursor = Cursors.Default
                Dim msg As String = "Contact Cylavio to activate the Cylavio Reservation Services for your account (this is free of charge)." & vbCrLf & vbCrLf
                msg += "Cylavio Reservation Services (CRS) provides bookings direct to vacation rental management companies." & vbCrLf
                msg += "The available bookings, criteria and prices offered will be displayed. Property managers can select bookings on a first come first come basis." & vbCrLf & vbCrLf
                msg += "Currently this service is available to Central Florida property managers only (until the current quota is full)." & vbCrLf
                msg += "We will advise you when other areas become available."
                MsgBoxDX(msg, "CRS not Activated", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error reading bookings:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' Runs on every path, so the wait cursor is always cleared, even though the failure
        ' branches also reset it earlier.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reloads the admin booking list; callers pass False after adds, deletes and tab entry.
    ''' </summary>
    Public Sub GetCylavioBookingsAdmin(ByVal FutureOnly As Boolean)

        Dim Admin As Boolean = True

        Cursor = Cursors.WaitCursor

        Try
            ' The status text is set before the call and replaced at the end whether the load
            ' succeeded or failed.
            Status("Loading CRS Bookings")
            Dim Access As Boolean = VS.IsUserAllowedCylavioBookings(Username, Password, UserID)

            If Access = True Then
                dsAdminCylavioBookings = VS.GetCylavioBookingsList(Username, Password, UserID, Admin, 0, FutureOnly)
                BSAdminCylavioBookings.DataSource = dsAdminCylavioBookings.Tables(0)
            Else
                Cursor = Cursors.Default
                MsgBoxDX("You are not configured to take Tour Operator bookings. Contact Cylavio for details.", "Can not see available bookings", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error reading admin bookings:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Status("CRS Booking Module Loaded")
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Lists the user's properties that the server reports as able to take the selected booking.
    ''' </summary>
    Public Sub ShowAvailableProperties()
        ' Position is -1 when the list is empty, so nothing happens without a selected row.
        If BSCylavioBookings.Position >= 0 Then
            Try


                Cursor = Cursors.WaitCursor

                ' Taking the ID before the call matters because a server refusal is reported
                ' through ReturnString, not as an exception.
                Dim BookingID As Integer = BSCylavioBookings.Current("ID")

                GetAvailableProperties = VS.GetPropertiesAvailableForCylavioBookings(Username, Password, UserID, BookingID)

                Cursor = Cursors.Default


                If GetAvailableProperties.ReturnString = "" Then
                    BSAvailableProperties.DataSource = GetAvailableProperties.ReturnDS.Tables(0)

                    ' An empty but successful result still gets an explanatory message, so the
                    ' user can tell it apart from an error.
                    If BSAvailableProperties.Count = 0 Then
                        MsgBoxDX("You have no properties available that meet the requirements for this booking", "List properties", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Else
                    MsgBoxDX("Could not get list of properties: " & GetAvailableProperties.ReturnString, "Booking no longer available", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error getting property list: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If

    End Sub


    Private Sub btnShowAvailableProperties_Click(sender As System.Object, e As System.EventArgs) Handles btnShowAvailableProperties.Click
        ShowAvailableProperties()
    End Sub


    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        GetCylavioBookings()
    End Sub


    Private Sub btnShowAddNewBookingForm_Click(sender As System.Object, e As System.EventArgs) Handles btnShowAddNewBookingForm.Click
        ' Toggles the form, so a second click hides it again without clearing the fields.
        grpAddCylavioBooking.Visible = Not grpAddCylavioBooking.Visible
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        grpAddCylavioBooking.Visible = False
        ClearNewBookingFields()
    End Sub

    ''' <summary>
    ''' Restores the form defaults: empty text, a house with a pool, and first entries in the
    ''' community and class lookups.
    ''' </summary>
    Public Sub ClearNewBookingFields()

        txtSupplierRef.Text = ""
        txtTourOp.Text = ""
        ResetNewBookingDates()
        txtGuestName.Text = ""
        txtNumGuests.Text = ""
        txtBedrooms.Text = ""
        cmbPropertyType.Text = "House"
        txtComments.Text = ""
        ckPool.Checked = True
        ckSpa.Checked = False
        ckGamesRoom.Checked = False
        ckGasFree.Checked = False
        gleNewCommunity.EditValue = 1
        gleNewPropertyClass.EditValue = 1
        txtRate.Text = ""

    End Sub

    ''' <summary>
    ''' Arrival is today plus one calendar month, and departure is arrival plus seven days. Setting
    ''' arrival first fires NewDatesChanged, and the departure line then forces the seven-night
    ''' default anyway.
    ''' </summary>
    Public Sub ResetNewBookingDates()
        dteArrivalDate.EditValue = DateAdd(DateInterval.Month, 1, System.DateTime.Now.Date)
        dteDepartureDate.EditValue = DateAdd(DateInterval.Day, 7, dteArrivalDate.EditValue)
    End Sub

    Private Sub btnAddNewBooking_Click(sender As System.Object, e As System.EventArgs) Handles btnAddNewBooking.Click
        ' The form is closed and cleared only on success, so a failed add leaves the entered
        ' values in place for correction.
        If AddNewBooking() = True Then
            grpAddCylavioBooking.Visible = False
            ClearNewBookingFields()
        End If
    End Sub

    ''' <summary>
    ''' Builds a booking from the form, sends it through VS.AddNewCylavioBooking, and on success
    ''' reloads the admin list and selects the new row.
    ''' </summary>
    Public Function AddNewBooking() As Boolean


        ' In demo mode the function returns its default of False, so the form stays open and
        ' nothing is sent.
        If DemoMode = True Then
            Exit Function
        End If

        Dim Booking As New CylavioWS.strucCylavioBooking
        Booking.SupplierRef = txtSupplierRef.Text
        Booking.TourOp = txtTourOp.Text
        Booking.ArrivalDate = dteArrivalDate.EditValue
        Booking.DepartureDate = dteDepartureDate.EditValue
        Booking.GuestName = txtGuestName.Text
        ' Val reads leading digits and returns 0 for non-numeric text, so "3 guests" gives 3 and
        ' "" gives 0. Nothing here stops a zero from being sent.
        Booking.NumGuests = Val(txtNumGuests.Text)
        Booking.Bedrooms = Val(txtBedrooms.Text)
        Booking.PropertyType = cmbPropertyType.Text
        Booking.Comments = txtComments.Text
        Booking.Pool = ckPool.EditValue
        Booking.Spa = ckSpa.EditValue
        Booking.GamesRoom = ckGamesRoom.EditValue
        Booking.GasFree = ckGasFree.EditValue
        Booking.Community = gleNewCommunity.EditValue
        Booking.PropertyClass = gleNewPropertyClass.EditValue
        Booking.Rate = Val(txtRate.Text)
        Booking.MCVisibility = Me.gleNewMCVisibility.EditValue
        Booking.CRS_Rate = Val(txtCRS_Rate.Text)
        Booking.Supplier = gleNewSupplier.EditValue

        Try


            Dim ID As Integer

            Cursor = Cursors.WaitCursor
            ID = VS.AddNewCylavioBooking(Username, Password, UserID, Booking, False)
            Cursor = Cursors.Default

            ' Only a positive ID counts as success; zero or a negative value is reported as a
            ' failure even though no exception was raised.
            If ID > 0 Then
                ' Need to refresh the bookings list in order to locate on the new position
                GetCylavioBookingsAdmin(False)
                GotoBooking(ID)
                Return True
            Else
                MsgBoxDX("Could not get Row ID of new booking", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error adding booking: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Find looks the ID up in the reloaded admin list, so this must follow GetCylavioBookingsAdmin
    ''' for a newly added row to be found.
    ''' </summary>
    Public Sub GotoBooking(ByVal BookingID As Integer)
        BSAdminCylavioBookings.Position = BSAdminCylavioBookings.Find("ID", BookingID)
    End Sub

    Private Sub tabControl_Deselected(sender As System.Object, e As DevExpress.XtraTab.TabPageEventArgs) Handles tabControl.Deselected

    End Sub

    Private Sub tabControl_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabControl.SelectedPageChanged

        ' The drop-down fields are fetched on every entry to this tab, before the save and load
        ' steps below.
        If e.Page Is tbQuaraVan Then
            CRSPropertySearch.GetDropdownBoxFields()
        End If


        ' This check compares by page name, while the tbQuaraVan checks compare the page object
        ' itself.
        If e.Page.Name = "tabAdmin" Then
            Try

                ' A Static local keeps its value across calls, so the lookup tables are fetched
                ' only once per panel instance. If any call throws, the flag stays False and the
                ' next visit retries all three.
                Static AdminLookupsPopulated As Boolean
                If AdminLookupsPopulated = False Then
                    Dim TempDS As DataSet

                    Cursor = Cursors.WaitCursor

                    Status("Getting Communities")
                    TempDS = VS.GetCommunityList(Username, Password, UserID)
                    ' The same DataTable feeds both the grid column editor and the new-booking
                    ' editor, so both show identical choices.
                    gleCommunity.DataSource = TempDS.Tables(0)
                    gleNewCommunity.Properties.DataSource = TempDS.Tables(0)

                    Status("Getting Property Classes")
                    TempDS = VS.GetPropertyClasses
                    glePropertyClass.DataSource = TempDS.Tables(0)
                    gleNewPropertyClass.Properties.DataSource = TempDS.Tables(0)

                    Status("Getting Approved MCs")
                    TempDS = VS.CRSGetApprovedMCs(Username, Password, UserID)
                    gleMCVisibility.DataSource = TempDS.Tables(0)
                    gleNewMCVisibility.Properties.DataSource = TempDS.Tables(0)
                    AdminLookupsPopulated = True
                End If

                ' Get suppliers
                Status("Getting Approved MCs")
                ' Suppliers sit outside the once-only block and are fetched again on every visit
                ' to the admin tab.
                Dim TempDS2 As DataSet
                TempDS2 = VS.GetContactSummary(Username, Password, UserID, False)
                gleNewSupplier.Properties.DataSource = TempDS2.Tables(0)
                gleSupplier.DataSource = TempDS2.Tables(0)

            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error reading properties: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            ' Runs even after a lookup failure. It also resets the wait cursor that the lookup
            ' block set, because the success path above never clears it.
            GetCylavioBookingsAdmin(False)

        Else
            ' Every switch to a page other than tabAdmin saves the list, including the switch into
            ' tbQuaraVan.
            SaveCylavioBookingsList()
        End If

        ' This load happens after the save step in the Else branch, because the save runs for this
        ' page too.
        If e.Page Is tbQuaraVan Then
            GetQuaraVanBookings()
        End If

    End Sub

    ''' <summary>
    ''' Fills BSTOBookingsList with confirmed bookings, using a fixed numeric argument in the call.
    ''' </summary>
    Public Sub GetQuaraVanBookings()
        Try


            Cursor = Cursors.WaitCursor

            Dim dsQuaraVanBookings As DataSet = VS.CRSAgentGetConfirmedBookingList(Username, Password, UserID, 1624)
            BSTOBookingsList.DataSource = dsQuaraVanBookings.Tables(0)

            Cursor = Cursors.Default


        Catch ex As System.Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error reading bookings: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' On failure the grid keeps whatever data source it had before.
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Keeps departure after arrival and shows the night count. Example: arrival on day 10 and
    ''' departure on day 5 moves departure to day 17 and shows 7 nights.
    ''' </summary>
    Private Sub NewDatesChanged(sender As Object, e As EventArgs) Handles dteArrivalDate.EditValueChanged, dteDepartureDate.EditValueChanged

        If dteArrivalDate.EditValue > dteDepartureDate.EditValue Then
            ' Assigning departure raises this handler again; on that pass arrival is no longer
            ' later, so there is no further change.
            dteDepartureDate.EditValue = DateAdd(DateInterval.Day, 7, dteArrivalDate.EditValue)
        End If

        ' Equal dates are not caught by the check above and give 0 nights here.
        txtNights.Text = DateDiff(DateInterval.Day, dteArrivalDate.EditValue, dteDepartureDate.EditValue)
        ' From now on the editor blocks picking a departure on or before arrival; this limit moves
        ' each time arrival changes.
        dteDepartureDate.Properties.MinValue = DateAdd(DateInterval.Day, 1, dteArrivalDate.EditValue)

    End Sub

    ''' <summary>
    ''' Sets button states from the current admin row. Example: PropertyID 12 with Confirmed 1
    ''' enables delete, reject and view, and disables confirm and email.
    ''' </summary>
    Private Sub BSAdminCylavioBookings_CurrentChanged(sender As System.Object, e As System.EventArgs) Handles BSAdminCylavioBookings.CurrentChanged

        If BSAdminCylavioBookings.Position >= 0 Then
            btnDeleteBooking.Enabled = True
            ' A PropertyID above zero means a property is attached; only then can the booking be
            ' confirmed, emailed or rejected.
            If BSAdminCylavioBookings.Current("PropertyID") > 0 Then
                If BSAdminCylavioBookings.Current("Confirmed") = 0 Then
                    btnConfirmBooking.Enabled = True
                    btnEmailTOToConfirm.Enabled = True
                Else
                    btnConfirmBooking.Enabled = False
                    btnEmailTOToConfirm.Enabled = False
                End If

                btnDropDownRejectBooking.Enabled = True
            Else
                btnConfirmBooking.Enabled = False
                btnDropDownRejectBooking.Enabled = False
                btnEmailTOToConfirm.Enabled = False
            End If


            If BSAdminCylavioBookings.Current("PropertyID") > 0 Then
                btnViewPropertyDetails.Enabled = True
            Else
                btnViewPropertyDetails.Enabled = False
            End If

        Else

            btnDeleteBooking.Enabled = False
            btnDropDownRejectBooking.Enabled = False
            btnConfirmBooking.Enabled = False
            btnEmailTOToConfirm.Enabled = False
            btnViewPropertyDetails.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The add form is hidden first, so it is not left open over the list while the delete prompt
    ''' shows.
    ''' </summary>
    Private Sub btnDeleteBooking_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteBooking.Click
        grpAddCylavioBooking.Visible = False
        QueryDeleteCylavioBooking()
    End Sub

    ''' <summary>
    ''' Deletion is allowed only for a row with no property and no confirmation; any other row must
    ''' go through reject first.
    ''' </summary>
    Public Sub QueryDeleteCylavioBooking()
        If BSAdminCylavioBookings.Position >= 0 Then


            Dim PropertyID As Integer = BSAdminCylavioBookings.Current("PropertyID")
            Dim Confirmed As Integer = BSAdminCylavioBookings.Current("Confirmed")


            ' Either condition blocks the delete, so a confirmed booking without a property is
            ' also refused.
            If Confirmed <> 0 Or PropertyID > 0 Then

                MsgBoxDX("Can not delete this booking because it has been requested by an MC or confirmed in a property." & vbCrLf & vbCrLf & "Before you can do this, use the 'Reject/ Deallocate Booking' command first, which will send a notification to the MC and delete the booking from their system.", "Can not delete booking", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The prompt shows the booking ID and guest name so the user can check the row before
            ' it is removed.
            If MsgBoxDX("Are you sure you want to delete the current booking (Ref " & BSAdminCylavioBookings.Current("ID") & " / " & BSAdminCylavioBookings.Current("GuestName") & ")?", "Confirm delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                DeleteCylavioBooking()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes the current admin row on the server; callers are expected to have confirmed with the
    ''' user already.
    ''' </summary>
    Public Sub DeleteCylavioBooking()
        Dim RetMsg As String

        ' Demo mode returns silently, so the confirmed deletion never happens and the list stays
        ' unchanged.
        If DemoMode = True Then
            Exit Sub
        End If

        Try


            Cursor = Cursors.WaitCursor

            ' This deletes whichever row is current when called. QueryDeleteCylavioBooking checks
            ' that a row exists before calling here.
            RetMsg = VS.DeleteCylavioBooking(Username, Password, UserID, BSAdminCylavioBookings.Current("ID"))

            Cursor = Cursors.Default

            ' An empty return string means success, and any other text is the server's error
            ' message. Only a success reloads the list.
            If RetMsg = "" Then
                Status("Booking deleted")
                GetCylavioBookingsAdmin(False)
            Else
                MsgBoxDX("Error deleting booking: " & RetMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As System.Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error deleting booking: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
    End Sub


End Class
