' Part of the main ribbon form: it binds the property-detail editors to BSProperty, saves every
' open panel in one pass, pushes property edits to the VS web service, and deletes the current
' property. SaveAllSettings is the hub. It calls SavePropertyDetails first and then reads
' dsProperty.HasChanges to learn whether that save worked, because a successful save clears the
' pending changes. DemoMode, LoggedOn, PropertyID and OwnerUserID gate all three flows. After a
' delete, DeleteProperty reloads the owner's property list and either selects the first remaining
' property or falls back to the account panel.
Imports DevExpress.XtraMap
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraScheduler.iCalendar.Components
Imports DevExpress.XtraScheduler.iCalendar
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.XtraPivotGrid
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts

Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars
Imports System.ServiceModel
Imports <xmlns:df="DataFormWebService">
Imports <xmlns:cylavio="CylavioWebService">
Imports <xmlns:dx="DevExpressDataService">
Imports DevExpress.XtraRichEdit.API.Native
Partial Public Class frmCylavio
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Connects each editor's EditValue to a column of the current BSProperty row. The bindings
    ''' follow BSProperty's position, so moving to another property refills the editors without
    ''' binding again.
    ''' </summary>
    Public Sub BindPropertyDetails()
        ' A Static local in an instance method keeps its value per form instance, so the Add calls
        ' run once per form. A second Add on the same control property would throw, because
        ' WinForms rejects two bindings to one property.
        Static init As Boolean = False
        If init = False Then
            ' Edits typed into an editor are written to the bound column of the current row. They
            ' stay pending until that row's edit is ended, which SavePropertyDetails does before
            ' it checks for changes.
            General.grpPropertyDetails.cmbBeds.DataBindings.Add("EditValue", BSProperty, "Bedrooms")
            General.grpPropertyDetails.cmbSleeps.DataBindings.Add("EditValue", BSProperty, "Sleeps")
            General.grpPropertyDetails.cmbKingBeds.DataBindings.Add("EditValue", BSProperty, "KingBeds")
            General.grpPropertyDetails.cmbQueenBeds.DataBindings.Add("EditValue", BSProperty, "QueenBeds")
            General.grpPropertyDetails.cmbFullBeds.DataBindings.Add("EditValue", BSProperty, "FullBeds")
            General.grpPropertyDetails.cmbTwinBeds.DataBindings.Add("EditValue", BSProperty, "TwinBeds")
            General.grpPropertyDetails.ckSofaBed.DataBindings.Add("EditValue", BSProperty, "SofaBed")
            General.grpPropertyDetails.ckClubHouse.DataBindings.Add("EditValue", BSProperty, "ClubHouse")
            General.grpPropertyDetails.txtArea.DataBindings.Add("EditValue", BSProperty, "Area")
            General.grpPropertyDetails.txtFloor.DataBindings.Add("EditValue", BSProperty, "Floor")
            General.grpPropertyDetails.ckBeachOnSite.DataBindings.Add("EditValue", BSProperty, "BeachOnSite")
            General.grpPropertyDetails.ckExtraBed.DataBindings.Add("EditValue", BSProperty, "ExtraBed")
            General.grpPropertyDetails.ckFullKitchen.DataBindings.Add("EditValue", BSProperty, "FullKitchen")
            General.grpPropertyDetails.ckLaundryInUnit.DataBindings.Add("EditValue", BSProperty, "LaundryInUnit")
            General.grpPropertyDetails.ckLaundryOnSite.DataBindings.Add("EditValue", BSProperty, "LaundryOnSite")
            General.grpPropertyDetails.ckMicrowave.DataBindings.Add("EditValue", BSProperty, "Microwave")
            General.grpPropertyDetails.ckMiniKitchen.DataBindings.Add("EditValue", BSProperty, "MiniKitchen")
            General.grpPropertyDetails.ckPartialKitchen.DataBindings.Add("EditValue", BSProperty, "PartialKitchen")
            General.grpPropertyDetails.ckResortAmenities.DataBindings.Add("EditValue", BSProperty, "ResortAmenities")
            General.grpPropertyDetails.ckSeaView.DataBindings.Add("EditValue", BSProperty, "SeaView")
            General.grpPropertyDetails.ckTableTennis.DataBindings.Add("EditValue", BSProperty, "TableTennis")
            General.grpPropertyDetails.ckTennisCourts.DataBindings.Add("EditValue", BSProperty, "TennisCourts")
            General.grpPropertyDetails.ckUnderFloorHeating.DataBindings.Add("EditValue", BSProperty, "UnderFloorHeating")
            General.grpPropertyDetails.ckUnitAmenities.DataBindings.Add("EditValue", BSProperty, "UnitAmenities")
            General.grpPropertyDetails.ckPool.DataBindings.Add("EditValue", BSProperty, "Pool")
            General.grpPropertyDetails.ckPrivatePoolHeatable.DataBindings.Add("EditValue", BSProperty, "PrivatePoolHeatable")
            General.grpPropertyDetails.ckGasFree.DataBindings.Add("EditValue", BSProperty, "GasFree")
            General.grpPropertyDetails.ckSpa.DataBindings.Add("EditValue", BSProperty, "Spa")
            General.grpPropertyDetails.ckGamesRoom.DataBindings.Add("EditValue", BSProperty, "GamesRoom")
            General.grpPropertyDetails.cmbBaths.DataBindings.Add("EditValue", BSProperty, "Bathrooms")
            General.grpPropertyDetails.ckWifi.DataBindings.Add("EditValue", BSProperty, "Wifi")
            General.grpPropertyDetails.ckInternet.DataBindings.Add("EditValue", BSProperty, "Internet")
            General.grpPropertyDetails.ckPetsAllowed.DataBindings.Add("EditValue", BSProperty, "PetsAllowed")
            General.grpPropertyDetails.ckWaterView.DataBindings.Add("EditValue", BSProperty, "WaterView")
            General.grpPropertyDetails.ckConservationView.DataBindings.Add("EditValue", BSProperty, "ConservationView")
            General.grpPropertyDetails.ckGolfView.DataBindings.Add("EditValue", BSProperty, "GolfView")
            General.grpPropertyDetails.ckCommunalPool.DataBindings.Add("EditValue", BSProperty, "CommunalPool")
            General.grpPropertyDetails.ckCommunalGym.DataBindings.Add("EditValue", BSProperty, "CommunalGym")
            General.grpPropertyDetails.ckGolfIncluded.DataBindings.Add("EditValue", BSProperty, "GolfIncluded")
            General.grpPropertyDetails.ckStroller.DataBindings.Add("EditValue", BSProperty, "Stroller")
            General.grpPropertyDetails.ckCrib.DataBindings.Add("EditValue", BSProperty, "Crib")
            General.grpPropertyDetails.ckHighChair.DataBindings.Add("EditValue", BSProperty, "HighChair")
            General.grpPropertyDetails.ckBBQ.DataBindings.Add("EditValue", BSProperty, "BBQ")
            General.grpPropertyDetails.ckElectricFireplace.DataBindings.Add("EditValue", BSProperty, "ElectricFireplace")
            General.grpPropertyDetails.ckFreeCalls.DataBindings.Add("EditValue", BSProperty, "FreeCalls")
            General.grpPropertyDetails.ckFreeSolarHeatedPool.DataBindings.Add("EditValue", BSProperty, "FreeSolarHeatedPool")
            General.grpPropertyDetails.ckGasFirePlace.DataBindings.Add("EditValue", BSProperty, "GasFirePlace")
            General.grpPropertyDetails.ckPacknPlay.DataBindings.Add("EditValue", BSProperty, "PacknPlay")
            General.grpPropertyDetails.ckPrivacyFence.DataBindings.Add("EditValue", BSProperty, "PrivacyFence")
            General.grpPropertyDetails.ckSouthFacingPool.DataBindings.Add("EditValue", BSProperty, "SouthFacingPool")
            General.grpPropertyDetails.ckWiredInternetAccess.DataBindings.Add("EditValue", BSProperty, "WiredInternetAccess")
            General.grpPropertyDetails.ckWoodBurningFireplace.DataBindings.Add("EditValue", BSProperty, "WoodBurningFireplace")
            General.grpPropertyDetails.ckAirCon.DataBindings.Add("EditValue", BSProperty, "AirCon")
            General.grpPropertyDetails.ckAirHockeyTable.DataBindings.Add("EditValue", BSProperty, "AirHockeyTable")
            General.grpPropertyDetails.ckBigScreenTV.DataBindings.Add("EditValue", BSProperty, "BigScreenTV")
            General.grpPropertyDetails.ckCDPlayer.DataBindings.Add("EditValue", BSProperty, "CDPlayer")
            General.grpPropertyDetails.ckDVDPlayer.DataBindings.Add("EditValue", BSProperty, "DVDPlayer")
            General.grpPropertyDetails.ckFoosballTable.DataBindings.Add("EditValue", BSProperty, "FoosballTable")
            General.grpPropertyDetails.ckGrill.DataBindings.Add("EditValue", BSProperty, "Grill")
            General.grpPropertyDetails.ckHairDryer.DataBindings.Add("EditValue", BSProperty, "HairDryer")
            General.grpPropertyDetails.ckTVInEveryBedroom.DataBindings.Add("EditValue", BSProperty, "TVInEveryBedroom")
            General.grpPropertyDetails.ckVCR.DataBindings.Add("EditValue", BSProperty, "VCR")
            General.grpPropertyDetails.ckIndoorJacuzzi.DataBindings.Add("EditValue", BSProperty, "IndoorJacuzzi")
            General.grpPropertyDetails.ckIndoorHotTub.DataBindings.Add("EditValue", BSProperty, "IndoorHotTub")
            General.grpPropertyDetails.ckOutDoorHotTub.DataBindings.Add("EditValue", BSProperty, "OutDoorHotTub")
            General.grpPropertyDetails.ckPavedParking.DataBindings.Add("EditValue", BSProperty, "PavedParking")
            General.grpPropertyDetails.ckPoolAccess.DataBindings.Add("EditValue", BSProperty, "PoolAccess")
            General.grpPropertyDetails.ckPoolTable.DataBindings.Add("EditValue", BSProperty, "PoolTable")
            General.grpPropertyDetails.ckRockingChairs.DataBindings.Add("EditValue", BSProperty, "RockingChairs")
            General.grpPropertyDetails.ckVideoGames.DataBindings.Add("EditValue", BSProperty, "VideoGames")
            General.grpPropertyDetails.ckFishing.DataBindings.Add("EditValue", BSProperty, "Fishing")
            General.grpPropertyDetails.ckDishwasher.DataBindings.Add("EditValue", BSProperty, "Dishwasher")
            General.grpPropertyDetails.ckDock.DataBindings.Add("EditValue", BSProperty, "Dock")
            General.grpPropertyDetails.ckElevator.DataBindings.Add("EditValue", BSProperty, "Elevator")
            General.grpPropertyDetails.ckMotorCycle.DataBindings.Add("EditValue", BSProperty, "MotorCycle")
            General.grpPropertyDetails.ckOceanFront.DataBindings.Add("EditValue", BSProperty, "OceanFront")
            General.grpPropertyDetails.ckSideView.DataBindings.Add("EditValue", BSProperty, "SideView")
            General.grpPropertyDetails.ckWheelChairAccessible.DataBindings.Add("EditValue", BSProperty, "WheelChairAccessible")
            ' The flag is set only after every Add has run, so later calls return at once.
            init = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike BindPropertyDetails, this clears the checkbox's bindings first, so it can be called
    ''' again at any time. Each call binds to whatever General.BSUserDetails holds at that moment.
    ''' </summary>
    Public Sub BindIPRestrictions()
        ' Clear removes every binding on the checkbox, not only RestrictIP, so any other binding
        ' added elsewhere to ckRestrictIP is dropped too.
        General.pnlIPRestrictions.ckRestrictIP.DataBindings.Clear()
        General.pnlIPRestrictions.ckRestrictIP.DataBindings.Add("EditValue", General.BSUserDetails, "RestrictIP")

    End Sub

    ''' <summary>
    ''' Saves every panel that exists, in a fixed order, advancing PBStatus between groups. The
    ''' first exception stops the pass and is reported once. The dirty flags are reset only when the
    ''' whole pass finishes and the property details were accepted.
    ''' </summary>
    Public Sub SaveAllSettings()
        ' The wait screen is shown before the Try, so each exit path must hide it. The early exit
        ' hides it itself, because Exit Sub skips the HidePleaseWait after the Try.
        ShowPleaseWait("Saving Data")

        Try
            ' StartSaveTimer runs before the logon check, so it also runs when the method then
            ' returns without saving anything.
            StartSaveTimer()
            ' Or evaluates both operands. Either being logged off or demo mode ends the save
            ' before any panel is touched.
            If Not LoggedOn Or DemoMode Then
                HidePleaseWait()
                Exit Sub
            End If

            ' The maximum is set on PB1 while the steps below go to PBStatus.EditValue. A full
            ' pass adds 36: thirteen single steps up to the website group, then +2 six times and
            ' +1 eleven times. The value is not reset here, so it starts from whatever PBStatus
            ' already held.
            PB1.Maximum = 40

            PBStatus.EditValue += 1
            ' Each panel is saved only if its field holds an instance. A field left Nothing is
            ' skipped without error, so panels never created add nothing to the save.
            If Not pnlAccountingModule Is Nothing Then pnlAccountingModule.SaveAccountsModuleSettings()
            If Not pnlStills Is Nothing Then pnlStills.SaveImageSort()
            If Not pnlWebImageLibrary Is Nothing Then pnlWebImageLibrary.SaveImageDescriptions()

            PBStatus.EditValue += 1
            If Not pnlDashboard Is Nothing Then pnlDashboard.Voicemail1.SaveVoicemails()

            PBStatus.EditValue += 1
            ' SavePropertyDetails catches its own exceptions, so a failed property save does not
            ' stop the rest of this pass.
            SavePropertyDetails()
            ' Read straight after SavePropertyDetails. A successful save calls AcceptChanges,
            ' which clears HasChanges, so True here means the service refused the changes or the
            ' call threw.
            Dim propertyNotSaved As Boolean = Not DemoMode AndAlso dsProperty.HasChanges
            ' Location and embedded-HTML details are saved by their own panels, not through
            ' dsProperty, so they do not affect propertyNotSaved.
            If Not grpPropertyLocation Is Nothing Then grpPropertyLocation.SavePropertyLocationDetails()
            If Not PnlEmbedHTML Is Nothing Then PnlEmbedHTML.SaveHomeAwayDetails()

            PBStatus.EditValue += 1
            If Not pnlQuoteAdditions Is Nothing Then pnlQuoteAdditions.SaveQuoteAdditions()

            PBStatus.EditValue += 1
            If Not pnlBalanceDueReminders Is Nothing Then
                pnlBalanceDueReminders.SaveBalanceReminderSettings()
                pnlBalanceDueReminders.pnlSchedule.SaveSchedule()
            End If

            PBStatus.EditValue += 1
            If Not pnlSalesTaxReports Is Nothing Then
                pnlSalesTaxReports.SaveTaxSettings()
                pnlSalesTaxReports.SaveOwner1099Settings()
            End If

            PBStatus.EditValue += 1
            If Not pnlText Is Nothing Then pnlText.SaveDescriptions()

            PBStatus.EditValue += 1
            If Not pnlAccessControl Is Nothing Then pnlAccessControl.SaveACL()

            PBStatus.EditValue += 1
            ' Only the booking categories are saved here. The same panel's SaveMCSettings runs
            ' later in a separate step.
            If Not pnlMCSettings Is Nothing Then pnlMCSettings.SaveBookingCategories()

            PBStatus.EditValue += 1
            If Not pnlQuoteSettings Is Nothing Then pnlQuoteSettings.SaveQuoteOptions()

            PBStatus.EditValue += 1
            If Not grpRates Is Nothing Then grpRates.SaveRates()

            PBStatus.EditValue += 1
            If Not pnlWebThemes Is Nothing Then pnlWebThemes.SaveThemes()
            If Not pnlHomePageTopParagraph Is Nothing Then pnlHomePageTopParagraph.SavePage()
            If Not pnlHomePageBottomParagraph Is Nothing Then pnlHomePageBottomParagraph.SavePage()
            If Not pnlAboutUs Is Nothing Then pnlAboutUs.SavePage()

            If Not pnlContactForm Is Nothing Then pnlContactForm.SavePage()
            If Not pnlTestimonials Is Nothing Then pnlTestimonials.SaveTestimonials()
            If Not pnlWebSearchEngines Is Nothing Then pnlWebSearchEngines.SaveSEO()

            PBStatus.EditValue += 1

            If Not pnlWebGeneralSettings Is Nothing Then
                pnlWebGeneralSettings.SaveAdvancedSettings()
                pnlWebGeneralSettings.SaveGeneralSettings()
            End If
            If Not pnlEditWebpages Is Nothing Then pnlEditWebpages.SaveCustomWebPages()

            PBStatus.EditValue += 2
            If Not pnlContacts Is Nothing Then pnlContacts.SaveContacts()

            PBStatus.EditValue += 1
            If Not pnlShowAllBookings Is Nothing Then pnlShowAllBookings.SaveBookingsTOPaid()

            PBStatus.EditValue += 1
            If Not pnlTemplates Is Nothing Then pnlTemplates.SaveTemplates()
            If Not pnlMCCC Is Nothing Then pnlMCCC.SaveCCList()

            PBStatus.EditValue += 2
            ' Unlike the other panels, PnlAccount has no Nothing check and is saved on every pass
            ' that gets this far.
            PnlAccount.SaveUser()
            If Not pnlBookings Is Nothing Then pnlBookings.SaveBookings()

            PBStatus.EditValue += 2
            If Not pnlEscrowRecurring Is Nothing Then pnlEscrowRecurring.SaveRecurringPaymentChanges()
            If Not pnlMCEscrow Is Nothing Then pnlMCEscrow.SaveTransactionChanges()

            PBStatus.EditValue += 2
            ' The second save call on pnlMCSettings in this pass.
            If Not pnlMCSettings Is Nothing Then pnlMCSettings.SaveMCSettings()
            If Not pnlMCManageUsers Is Nothing Then pnlMCManageUsers.SaveUserDetails()

            PBStatus.EditValue += 2
            If Not pnlWorksOrder Is Nothing Then pnlWorksOrder.SaveWorksOrders()
            If Not pnlMCWorksOrder Is Nothing Then pnlMCWorksOrder.SaveWorksOrders()
            If Not pnlCleaningSchedule Is Nothing Then pnlCleaningSchedule.SaveCleans()

            PBStatus.EditValue += 2
            ' Both the management-console property panel and the two inventory panels save here,
            ' independently of dsProperty.
            If Not pnlMCPropertyDetails Is Nothing Then pnlMCPropertyDetails.SavePropertyDetails()
            If Not pnlMCInventory Is Nothing Then pnlMCInventory.SaveInventory()
            If Not pnlInventory Is Nothing Then pnlInventory.SaveInventory()

            PBStatus.EditValue += 1
            If Not pnlIPRestrictions Is Nothing Then pnlIPRestrictions.SaveRestrictions()

            PBStatus.EditValue += 1
            If Not pnlInvoices Is Nothing Then pnlInvoices.SaveInvoices()

            PBStatus.EditValue += 2
            ' The four rate saves run in this order inside one step. If an earlier one throws, the
            ' later ones are skipped.
            If Not pnlMCRateSettings Is Nothing Then
                pnlMCRateSettings.SaveRateBands()
                pnlMCRateSettings.SavePropertyRatesAssignment()
                pnlMCRateSettings.SaveGeneralRateSettings()
                pnlMCRateSettings.SaveSeasonsMRU()
            End If

            PBStatus.EditValue += 1
            If Not pnlSavedQuotes Is Nothing Then pnlSavedQuotes.SaveQuotes()

            PBStatus.EditValue += 1
            ' All four agent-related lists are saved only when the agents panel exists.
            If Not pnlBookingAgents Is Nothing Then
                pnlBookingAgents.SaveAgents()
                pnlBookingAgents.SaveAgentPropertyList()
                pnlBookingAgents.SaveBookingsMadeForSuppliers()
                pnlBookingAgents.SaveSupersiteAgents()
            End If

            PBStatus.EditValue += 1
            If Not pnlGetBookings Is Nothing Then
                pnlGetBookings.SaveCylavioBookingsList()
                pnlGetBookings.SavePacklateBookingList()
            End If

            PBStatus.EditValue += 1
            If Not pnlWebPropertySortOrderMC Is Nothing Then pnlWebPropertySortOrderMC.SavePropertySortOrders()

            PBStatus.EditValue += 1
            If Not pnlPropertyDisplayOptions Is Nothing Then
                pnlPropertyDisplayOptions.SaveWebPropertyDisplayOptions()
            End If

            ' Reached only when no save above threw. After an exception the remaining panels are
            ' not saved and the dirty flags stay set, so the data still counts as unsaved. The
            ' flags also stay set when the property details were not saved.
            If propertyNotSaved Then
                ' The pass completed but dsProperty still holds changes, so the dirty flags are
                ' left as they are.
                Status("Property details were not saved")
            Else
                Status("All data saved")
                ' Clears the dirty state for all panels only after every save above returned
                ' normally.
                SetIsDirtyAll(False)
            End If
        Catch ex As Exception
            ' Execution continues after the Catch, so HidePleaseWait also runs again after the Try
            ' block on this path.
            HidePleaseWait()
            btnSaveAll.BackColor = Color.Transparent
            ' The method name is prefixed to the message, so a user report shows that the failure
            ' came from the combined save.
            MsgBoxDX("Error saving data: SaveAllSettings: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
        HidePleaseWait()
    End Sub
    ''' <summary>
    ''' Commits the pending edit on the current property row, then sends only the changed rows to VS
    ''' together with the property, owner and login details. It does nothing in demo mode and resets
    ''' the status text and cursor on every path.
    ''' </summary>
    Public Sub SavePropertyDetails()
        If DemoMode Then Exit Sub
        Cursor = Cursors.WaitCursor

        Try
            ' EndEdit moves values still held by the bound editors into the row, so HasChanges can
            ' see them. Any failure, such as the table having no row, is ignored, and HasChanges
            ' alone then decides whether anything is sent. Only the first row is committed.
            dsProperty.Tables("properties").Rows(0).EndEdit()
        Catch ex As Exception
        End Try
        If dsProperty.HasChanges Then
            Try
                Status("Saving Property Data")
                ' GetChanges returns a copy holding only added, changed or deleted rows. It is
                ' read only inside the HasChanges branch, so it is not empty here.
                Dim ds As DataSet = dsProperty.GetChanges
                ' The result is True or False, and the credentials are passed on every call.
                ' OwnerUserID can differ from UserID when a user works on another owner's
                ' property.
                Dim succes As Boolean = VS.SavePropertyDetailsDS(ds, PropertyID, UserID, _
                                                                 OwnerUserID, Username, Password)
                ' When the service returns False, nothing is accepted and a message is shown. The
                ' same changes stay pending and are sent again on the next save.
                If succes Then
                    ' Marks all rows unchanged, which clears HasChanges. SaveAllSettings relies on
                    ' this to tell a saved property from a failed one.
                    dsProperty.AcceptChanges()
                Else
                    MessageBox.Show("Property details could not be saved.", "Error Saving Property Settings", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            Catch ex As Exception
                ' When the service call throws, AcceptChanges is never reached, so the changes
                ' remain pending just as when it returns False. The status and cursor are reset
                ' before the modal message so they do not stay busy behind it.
                Status("")
                Cursor = Cursors.Default
                MessageBox.Show(ex.Message, "Error Saving Property Settings", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Try
        End If
        ' Runs on every path through the method, including after the Catch, so the status text is
        ' always cleared.
        Status("")
        Cursor = Cursors.Default
    End Sub

    Private Sub btnDeleteProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteProperty.Click
        DeleteProperty()
    End Sub


    ''' <summary>
    ''' Immediately re-expands the user account group whenever it is collapsed, so it cannot stay
    ''' closed. The name is lower-cased before comparing, which makes the match case-insensitive.
    ''' </summary>
    Private Sub Nav_GroupCollapsed(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarGroupEventArgs) Handles Nav.GroupCollapsed
        If e.Group.Name.ToLower = "navgroupuseraccount" Then
            e.Group.Expanded = True
        End If
    End Sub

    ''' <summary>
    ''' Runs the full save pass from the ribbon button.
    ''' </summary>
    Private Sub btnSaveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAll.Click
        SaveAllSettings()
    End Sub
    ''' <summary>
    ''' Deletes the selected property on the server after a Yes/No confirmation naming it, then
    ''' reloads the owner's property list. PropertyID 0 means no property is selected, so the method
    ''' returns without asking.
    ''' </summary>
    Public Sub DeleteProperty()

        If DemoMode Then Exit Sub
        If PropertyID = 0 Then
            Exit Sub
        End If

        Dim msg As String = "This will delete the currently selected property:" & vbCrLf & vbCrLf
        ' PL's display text supplies the property name shown in the confirmation.
        msg &= PL.Text & vbCrLf & vbCrLf
        msg &= "Once you delete this property, the property will be removed and all details removed from our server. This can not be retrieved by you or by Cylavio." & vbCrLf & vbCrLf
        msg &= "Are you sure you want to delete this property?"
        Dim res As DialogResult = MessageBox.Show(msg, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        ' Any answer other than Yes, including closing the dialog, cancels the delete.
        If Not res = Windows.Forms.DialogResult.Yes Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor
            ' The service returns an error text. An empty string means the delete succeeded, and
            ' anything else is shown to the user.
            Dim msgerror As String = VS.DeleteProperty(General.Username, General.Password, PropertyID, OwnerUserID)
            ' The cursor is reset before the result is checked, so both the success path and the
            ' error dialog show the normal cursor. The Catch resets it as well for the case where
            ' the call throws.
            Cursor = Cursors.Default
            If msgerror = "" Then
                ' LoggingOn stays True only while the lists are reloaded. The Finally clears it
                ' even if the reload throws, and that exception then reaches the outer Catch.
                LoggingOn = True
                Dim proptotal As Integer
                Try
                    ' Returns the number of properties the owner still has. That count chooses
                    ' between selecting another property and the no-property layout.
                    proptotal = RefreshOwnerPropertyLists(General.UserID)
                Finally
                    LoggingOn = False
                End Try
                General.Status("Property Deleted")
                If proptotal > 0 Then
                    ' Takes the first row of the reloaded list, moves BSPropertyList to the row
                    ' with that ID and selects it in PL. For example, if IDs 7 and 12 remain and 7
                    ' comes first, property 7 becomes current.
                    Dim id As Integer = dsPropertyList.Tables("properties").Rows(0).Item("ID")
                    BSPropertyList.Position = BSPropertyList.Find("ID", id)
                    Dim str As String = BSPropertyList.Current("propertyname")
                    PL.EditValue = id
                Else
                    ' With no properties left, PropertyID 0 makes later deletes return at once.
                    ' Resetting OwnerUserID to the user's own ID stops later calls from using the
                    ' deleted property's owner.
                    PropertyID = 0
                    OwnerUserID = UserID
                    ShowPanel(PnlAccount)
                    InfoScreen("infoUserAccountLogOnAddUser")
                    ' The property, website, booking, quote and management menus are hidden,
                    ' because each of them needs a selected property.
                    navPropertyDetailsMenu.Visible = False
                    navWebsiteSettings.Visible = False
                    navBookings.Visible = False
                    navQuoteSettings.Visible = False
                    navManageProperties.Visible = False
                End If
            Else
                ' A server-reported failure leaves the property list and selection untouched.
                MessageBox.Show("Error deleting property: " & vbCrLf & vbCrLf & msgerror, "Error deleting property", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show("Error deleting property: " & vbCrLf & vbCrLf & ex.Message, "Error deleting property", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the add-property flow from its button.
    ''' </summary>
    Private Sub btnAddProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProperty.Click
        AddNewProperty()
    End Sub
End Class
