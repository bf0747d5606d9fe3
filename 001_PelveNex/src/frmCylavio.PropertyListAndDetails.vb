' Loads the owner's list of properties from the General.VS service into the picker PL and, when a
' property is picked, loads that property's details and refreshes each dependent panel that is
' open. RefreshOwnerPropertyLists fills General.dsPropertyList and BSPropertyList.
' PL_EditValueChanged reads the chosen row from BSPropertyList, sets General.PropertyID and
' General.OwnerUserID, then calls LoadTemplate, which calls GetPropertyDetails to fill
' General.dsProperty and BSProperty. The Bind methods attach panel controls to BSProperty so they
' follow whichever property row it currently holds. State is shared through the General module and
' the two binding sources, so the IDs must be set before the details are fetched.
Imports System.Security.AccessControl

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports Cylavio.Booking

Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Math
Imports System.Drawing.Printing
Imports WinFormHtmlEditor

Partial Public Class frmCylavio
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Rebuilds the property list for UserID and returns how many properties came back.
    ''' General.UpdatingOwnerPropertyLists stays true while the list is swapped, so other code can
    ''' tell the picker is being repopulated.
    ''' </summary>
    Public Function RefreshOwnerPropertyLists(ByVal UserID As Integer) As Integer

        General.UpdatingOwnerPropertyLists = True

        General.Status("Getting List of Properties")

        ' The result must hold a table named Properties, or the row count on the next line throws.
        General.dsPropertyList = General.VS.GetPropertyList2(General.Username, General.Password, UserID, 0, 0, 0)
        Dim intPropertyCount As Integer = General.dsPropertyList.Tables("Properties").Rows.Count

        lblPropertyCount.Caption = "Properties: " & intPropertyCount

        PropertyCount.Caption = "Properties: " & intPropertyCount

        ' The binding uses the first table, which is taken to be the same Properties table counted
        ' above.
        BSPropertyList.DataSource = General.dsPropertyList.Tables(0)

        PL.Properties.DataSource = BSPropertyList


        ' For MC users the picker shows MCPropertyName. On a repeat call the column's field name
        ' has already been changed to MCPropertyName, so the lookup by PropertyName fails and the
        ' Catch branch runs. PropertySelector_PropertyName then keeps the value set by the earlier
        ' call.
        If General.eUser.MC Then
            PL.Properties.DisplayMember = "MCPropertyName"
            Try
                PL.Properties.View.Columns.Item("PropertyName").FieldName = "MCPropertyName"
                PropertySelector_PropertyName.FieldName = "MCPropertyName"

            Catch ex As Exception
                PL.Properties.View.Columns.Item("MCPropertyName").FieldName = "MCPropertyName"

            End Try
        End If

        General.UpdatingOwnerPropertyLists = False


        If intPropertyCount = 0 Then
            'The owner does not have a property set up so set it to be the logged on user
            General.OwnerUserID = UserID
        End If

        Return intPropertyCount
    End Function

    ''' <summary>
    ''' Runs whenever the picker's value changes. Reading the count is wrapped in Try because the
    ''' list may not exist yet before the first refresh. In that case the count is 0 and nothing
    ''' below loads.
    ''' </summary>
    Private Sub PL_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PL.EditValueChanged

        Dim intNumberOfProperties As Integer

        Try
            intNumberOfProperties = General.dsPropertyList.Tables("properties").Rows.Count
        Catch
            intNumberOfProperties = 0
        End Try

        ' Nothing is loaded while PL is still loading, before log-on, or when the owner has no
        ' properties.
        If Not PL.IsLoading And General.LoggedOn And intNumberOfProperties > 0 Then
            'Changing properties on the main page , not when logging on
            If Not General.LoggingOn Then
                ' Saves before any ID changes, so pending edits are written against the property
                ' that was showing, not the new one.
                SaveAllSettings()
            End If

            Me.Cursor = Cursors.WaitCursor

            General.ShowPleaseWait("Loading Property Data")

            General.LoadingProperty = True

            ' Moves BSPropertyList to the row whose ID matches the picked value, so that Current
            ' on the following lines reads that row.
            BSPropertyList.Position = BSPropertyList.Find("ID", PL.EditValue)

            General.PropertyID = BSPropertyList.Current("ID")

            General.OwnerUserID = BSPropertyList.Current("UserID")

            StatusSelectedOwner.Caption = "Owner: " & BSPropertyList.Current("ownername") & ", Prop ID: " & General.PropertyID

            ' Must follow the two ID assignments above, because GetPropertyDetails passes
            ' General.PropertyID and General.OwnerUserID to the service. The panels refreshed
            ' below also read the General.dsProperty it fills.
            LoadTemplate()

            ' The preview path ends with owner and property ID; for example, owner 12 and property
            ' 345 give a path ending in /12/345.
            General.LiveBrochurePreviewURL = "http://www.vacation-rentals.example/data/properties/" & General.OwnerUserID & "/" & General.PropertyID

            ' Fetched only when still empty, so it is looked up once, using the logged-on
            ' General.UserID rather than the owner.
            If General.WebsitePreviewURL Is Nothing OrElse General.WebsitePreviewURL.ToString = "" Then
                'The variable is not yet set
                General.WebsitePreviewURL = General.VS.GetDomainName(General.UserID)
            End If

            ' Each visible panel reloads its data for the new property. Hidden panels are not
            ' refreshed here.
            If General.pnlText IsNot Nothing AndAlso General.pnlText.Visible Then
                Call General.pnlText.GetDescriptionSets(True, False)
            End If

            If General.grpOverview IsNot Nothing AndAlso General.grpOverview.Visible Then
                Call General.grpOverview.UpdateURLs()
            End If

            If intNumberOfProperties > 0 And General.eUser.MC Then
                btnDeleteProperty.Visible = True
            Else
                btnDeleteProperty.Visible = False
            End If

            'Update any visible tabs
            If General.pnlStills IsNot Nothing AndAlso General.pnlStills.Visible Then
                Call General.pnlStills.GetImages()

            End If

            If General.pnlPropertyDisplayOptions IsNot Nothing AndAlso General.pnlPropertyDisplayOptions.Visible Then
                Call General.pnlPropertyDisplayOptions.GetWebPropertyDisplayOptions()
            End If

            If General.pnlMCPropertyDetails IsNot Nothing AndAlso General.pnlMCPropertyDetails.Visible Then
                Call General.pnlMCPropertyDetails.GetPropertyDetails()
            End If

            ' Unlike most panels, bookings are reloaded whenever the panel exists, even if hidden.
            ' The calendar is only redrawn when its tab is the selected one.
            If General.pnlBookings IsNot Nothing Then
                Call General.pnlBookings.GetBookings(True)
                'THe form must be visible to set the property ID
                General.pnlBookings.AddBooking1.PropID = General.PropertyID

                If General.pnlBookings.tabBookings.SelectedTabPage Is General.pnlBookings.tbCalendar Then
                    General.pnlBookings.RefreshCalendar()
                End If

            End If

            ' The MC escrow account is not reloaded while batch owner account emails are being
            ' processed.
            If General.pnlMCEscrow IsNot Nothing AndAlso General.pnlMCEscrow.Visible AndAlso Not General.ProcessingBatchOwnerAccountEmails Then
                Call General.pnlMCEscrow.GetEscrowAccount(0)
            End If

            If General.pnlOwnerEscrow IsNot Nothing AndAlso General.pnlOwnerEscrow.Visible Then
                Call General.pnlOwnerEscrow.GetEscrowAccount(0)
            End If

            If General.pnlInventory IsNot Nothing AndAlso General.pnlInventory.Visible Then
                Call General.pnlInventory.GetInventory()

            End If

            If General.pnlMCInventory IsNot Nothing AndAlso General.pnlMCInventory.Visible Then
                Call General.pnlMCInventory.GetInventory()

            End If

            If General.ImagesPopUpOpen Then
                General.FormImages.RefreshImages()
            End If

            If General.pnlWorksOrder IsNot Nothing AndAlso General.pnlWorksOrder.Visible Then
                Call General.pnlWorksOrder.GetWorksOrders()

            End If

            ' When the schedule is set to show properties (option 1), scheduler resources are
            ' filtered to the current property. For example, PropertyID 345 gives the filter
            ' "[Id]= 345".
            If General.pnlBalanceDueReminders IsNot Nothing AndAlso General.pnlBalanceDueReminders.pnlSchedule.radShowProperties.EditValue = 1 Then
                General.pnlBalanceDueReminders.pnlSchedule.SS1.Resources.Filter = "[Id]= " & General.PropertyID
            End If

            If General.pnlQuoteSettings IsNot Nothing AndAlso General.pnlQuoteSettings.Visible Then
                Call General.pnlQuoteSettings.GetTaxRates()
            End If

            If General.pnlInvoices IsNot Nothing AndAlso General.pnlInvoices.Visible Then
                General.pnlInvoices.GetInvoices()

            End If

            If General.grpPropertyLocation IsNot Nothing AndAlso General.grpPropertyLocation.Visible Then
                Call General.grpPropertyLocation.GetPropertyLocationDetails()
            End If

            If General.pnlQuoteSettings IsNot Nothing AndAlso General.pnlQuoteSettings.Visible Then
                Call General.pnlQuoteSettings.GetQuoteSettings()
            End If

            If General.grpRates IsNot Nothing AndAlso General.grpRates.Visible Then
                Call General.grpRates.LoadRates()
            End If

            If General.pnlMediaPlayerSettings IsNot Nothing AndAlso General.pnlMediaPlayerSettings.Visible Then
                Call General.pnlMediaPlayerSettings.ShowHideControls()

            End If

            If General.PnlEmbedHTML IsNot Nothing AndAlso General.PnlEmbedHTML.Visible Then
                Call General.PnlEmbedHTML.GenerateCodes()

            End If

            ' MC users can always edit. Otherwise editing is allowed only when a details row was
            ' loaded and its MCAllowOwnerToEditDetails flag is not 0. An empty result, left when
            ' GetPropertyDetails found no row, turns editing off.
            If General.eUser.MC Then
                General.AllowOwnerToEditDetails = True

            ElseIf General.dsProperty.Tables(0).Rows.Count = 0 OrElse General.dsProperty.Tables(0).Rows(0).Item("MCAllowOwnerToEditDetails") = 0 Then
                General.AllowOwnerToEditDetails = False
            Else
                General.AllowOwnerToEditDetails = True
            End If


            General.LoadingProperty = False

            Me.Cursor = Cursors.Default

            General.HidePleaseWait()

        End If

        ' Checked even when the load above was skipped. With no properties, the owner falls back
        ' to the logged-on user.
        If General.LoggedOn And intNumberOfProperties = 0 Then
            General.OwnerUserID = General.UserID
        End If

    End Sub

    ''' <summary>
    ''' Fetches the details, then marks every editor as clean so the freshly loaded values are not
    ''' taken for user edits. The dirty flags are reset even when GetPropertyDetails exits early on
    ''' a bad row count.
    ''' </summary>
    Sub LoadTemplate()
        'Read in the details for the property and load into the controls

        Me.Cursor = Cursors.WaitCursor

        General.Status("Getting Property Details")
        Call GetPropertyDetails()

        'Format data for field formatting
        General.Status("Formatting Data")

        General.Status("Finished loading property details")

        Call General.SetIsDirtyAll(False)

        Me.Cursor = Cursors.Default


    End Sub

    Public Sub GetPropertyDetails()

        General.Status("Reading Property Details")

        ' Replaces General.dsProperty. BSProperty is repointed at once, so every control bound to
        ' it through the Bind methods shows the new row without rebinding.
        General.dsProperty = General.VS.GetPropertyDetails(General.PropertyID, General.Username, General.Password, General.OwnerUserID, General.UserID, False)
        BSProperty.DataSource = General.dsProperty.Tables("properties")

        Dim intCount As Integer = General.dsProperty.Tables("properties").Rows.Count

        ' Exactly one row is expected. Any other count shows a message and returns, leaving
        ' BookingsOnly, HasVideo, the zip code and the currency from the previously loaded
        ' property.
        If intCount <> 1 Then
            MsgBox("Error reading property details. Only 1 row should have been returned. " & intCount & " returned.")
            Exit Sub
        End If

        Dim dr As DataRow
        dr = General.dsProperty.Tables("properties").Rows.Item(0)

        General.BookingsOnly = dr.Item("BookingsOnly")

        ' The picker text colour shows the mode: red for bookings-only properties, green
        ' otherwise.
        If General.BookingsOnly Then
            Me.PL.ForeColor = Color.Red
        Else
            Me.PL.ForeColor = Color.Green
        End If

        If dr.Item("video") Then
            General.HasVideo = True
        Else
            General.HasVideo = False

        End If

        ' Trimmed so that a value of only spaces is treated the same as an empty zip code.
        General.CurrentZipCode = dr.Item("propertyzipcode")
        General.CurrentZipCode = General.CurrentZipCode.Trim()


        If General.CurrentZipCode <> "" Then

        End If


        'Format data for field formatting
        General.CurrencyCodeChanged(General.dsProperty.Tables("Properties").Rows.Item(0).Item("Currency"))

        ' Clears the status text once the property currency has been applied.
        General.Status("")


    End Sub

    ''' <summary>
    ''' The Static flag lives for the whole process, so these bindings are added only once. Adding a
    ''' second binding to the same control property would throw. The bindings follow BSProperty,
    ''' whose data source GetPropertyDetails replaces for each property, so they need no refresh
    ''' afterwards.
    ''' </summary>
    Sub BindMCPropertyDetails()
        Static IsAlreadyBound As Boolean = False

        If IsAlreadyBound = False Then
            General.pnlMCPropertyDetails.glePropertyClass.DataBindings.Add("EditValue", BSProperty, "PropertyClass")
            General.pnlMCPropertyDetails.dtDatePropertyAdded.DataBindings.Add("EditValue", BSProperty, "DatePropertyAdded")
            General.pnlMCPropertyDetails.txtMC_CleaningFee.DataBindings.Add("EditValue", BSProperty, "mc_cleaningfee")

            General.pnlMCPropertyDetails.txtMCCommission.DataBindings.Add("EditValue", BSProperty, "MCCommission")

            General.pnlMCPropertyDetails.ckAllowOwnerToEditPropertyDetails.DataBindings.Add("EditValue", BSProperty, "MCAllowOwnerToEditDetails")
            General.pnlMCPropertyDetails.ckMCDoesTax.DataBindings.Add("EditValue", BSProperty, "mc_doestaxes")

            General.pnlMCPropertyDetails.ckIncludeOnWebsite.DataBindings.Add("EditValue", BSProperty, "ShowOnMCWebsite")


            General.pnlMCPropertyDetails.ckAcceptCylavioBookings.DataBindings.Add("EditValue", BSProperty, "AcceptCylavioBookings")
            General.pnlMCPropertyDetails.ckAcceptCRSDirectAgentBookings.DataBindings.Add("EditValue", BSProperty, "AcceptCRSDirectAgentBookings")

            General.pnlMCPropertyDetails.gleCommunity.DataBindings.Add("EditValue", BSProperty, "CommunityID")
            General.pnlMCPropertyDetails.ckMCOverRideEscrow.DataBindings.Add("EditValue", BSProperty, "MCOverRideEscrow")
            General.pnlMCPropertyDetails.ckForceClean.DataBindings.Add("EditValue", BSProperty, "ForceClean")

            General.pnlMCPropertyDetails.txtMCOverRideEscrowAmount.DataBindings.Add("EditValue", BSProperty, "MCOverRideEscrowAmount")

            General.pnlMCPropertyDetails.txtBedroomConfiguration.DataBindings.Add("EditValue", BSProperty, "bedroomconfiguration")

            General.pnlMCPropertyDetails.txtMC.DataBindings.Add("EditValue", BSProperty, "MC")
            General.pnlMCPropertyDetails.lblCurrentProperty.DataBindings.Add("Text", BSProperty, "mcpropertyname")

            General.pnlMCPropertyDetails.txtPropertyComments.DataBindings.Add("EditValue", BSProperty, "Comments")

            IsAlreadyBound = True
        End If

    End Sub


    ''' <summary>
    ''' Each control's bindings are cleared before one is added, so this can be called repeatedly
    ''' without a duplicate-binding error. The display flags bind to Checked, while the start-page
    ''' checkbox binds to EditValue.
    ''' </summary>
    Sub BindMediaPlayerSettings()
        'This is done outside the BindMCPropertyDetails to keep the initialisation running at the desired time

        General.pnlMediaPlayerSettings.ckStartLBonVideoPage.DataBindings.Clear()
        General.pnlMediaPlayerSettings.ckStartLBonVideoPage.DataBindings.Add("EditValue", BSProperty, "PlayerStartPage")

        General.pnlMediaPlayerSettings.txtPropertyLink.DataBindings.Clear()
        General.pnlMediaPlayerSettings.txtPropertyLink.DataBindings.Add("EditValue", BSProperty, "PropertyLink")

        General.pnlMediaPlayerSettings.grdMediaPlayers.DataBindings.Clear()
        General.pnlMediaPlayerSettings.grdMediaPlayers.DataBindings.Add("EditValue", BSProperty, "MediaPlayerID")

        General.pnlMediaPlayerSettings.ckEnableContactForm.DataBindings.Clear()
        General.pnlMediaPlayerSettings.ckEnableContactForm.DataBindings.Add("Checked", BSProperty, "showcontactform")

        General.pnlMediaPlayerSettings.ckShowOwnerName.DataBindings.Clear()
        General.pnlMediaPlayerSettings.ckShowOwnerName.DataBindings.Add("Checked", BSProperty, "showownername")

        General.pnlMediaPlayerSettings.ckShowOwnerEmail.DataBindings.Clear()
        General.pnlMediaPlayerSettings.ckShowOwnerEmail.DataBindings.Add("Checked", BSProperty, "showemailaddress")

        General.pnlMediaPlayerSettings.ckShowOwnerTelephone.DataBindings.Clear()
        General.pnlMediaPlayerSettings.ckShowOwnerTelephone.DataBindings.Add("Checked", BSProperty, "showownerphone")

        General.pnlMediaPlayerSettings.ckShowPropertyAddress.DataBindings.Clear()
        General.pnlMediaPlayerSettings.ckShowPropertyAddress.DataBindings.Add("Checked", BSProperty, "showpropertyaddress")




    End Sub

    ''' <summary>
    ''' Uses the same clear-then-add pattern, so each call leaves one binding per control on
    ''' BSProperty.
    ''' </summary>
    Sub Bind360Tour()


        General.pnl360Tour.txt360Tour.DataBindings.Clear()
        General.pnl360Tour.txt360Tour.DataBindings.Add("EditValue", BSProperty, "HP_360Tour")

        General.pnl360Tour.txtYouTubeID.DataBindings.Clear()
        General.pnl360Tour.txtYouTubeID.DataBindings.Add("EditValue", BSProperty, "YouTubeID")


    End Sub

    ''' <summary>
    ''' Shows the hits column of the current property row as the page view count; clearing first
    ''' allows repeat calls.
    ''' </summary>
    Sub BindOverview()
        General.grpOverview.lblPageViews.DataBindings.Clear()

        General.grpOverview.lblPageViews.DataBindings.Add("Text", BSProperty, "hits")


    End Sub


End Class
