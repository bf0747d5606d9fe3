' Routes navigation-bar clicks to the screens of a ribbon form and builds each screen when it is
' first needed. Nav_LinkClicked sets the caption label and saves settings, then picks a Show
' routine or inline code from the lowercased item name. Most Show routines follow the same path:
' make sure the panel exists through a Create or Bind helper or an inline Is Nothing check, make
' it the visible panel with ShowPanel, have it load its data, and pass a hint-page key to
' InfoScreen. Several routes first test shared form state (LoggedOn, DemoMode, PropertyID, and the
' eUser flags MC and IsUserManaged) and stop with a message, or silently, when the test fails.
Imports DevExpress.XtraEditors

Partial Public Class frmCylavio
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "nav"

    ''' <summary>
    ''' Handles every link on the navigation bar. The header label is set from the clicked link
    ''' before dispatch, so a Show routine that writes lblCurrentPage afterwards (for example
    ''' ShowAboutUs or ShowWebThemes) overrides it. An item name that matches no Case still updates
    ''' the label and saves settings, but it does nothing else.
    ''' </summary>
    Private Sub Nav_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles Nav.LinkClicked

        lblCurrentPage.Appearance.Image = e.Link.Group.LargeImage
        lblCurrentPage.Text = "  " & e.Link.Caption
        ' Settings are saved on every click before any check below, so they are written even when
        ' the route then refuses with a "sign in" or "not available" message.
        SaveAllSettings()

        ' Lowercasing makes the match case-insensitive: an item named "navLogon" becomes
        ' "navlogon" and matches the first Case. Every Case label must therefore be written in
        ' lower case, or it will never match.
        Select Case e.Link.ItemName.ToLower

            Case "navlogon"
                ShowLogon()
            Case "naveditaccount"
                ShowEditAccount()
            Case "navaccesscontrol"
                ShowAccessControl()
            Case "navuserchangetracking"
                ShowUserChangeTracking()

            Case "navcreateuser"
                CreateUser()

            Case "navcreditcarddetails"
                ShowCreditCardDetails()
            Case "navaboutsecuretrack"
                ShowAboutSecureTrack()
            Case "navannouncements"
                ShowAnnouncements()
            Case "navoverview"
                ShowOverview()
            Case "navpropertymap"
                ShowPropertyMap()
            Case "navupgrade"
                ' Buying needs the signed-in username and the user's email. Without a sign-in the
                ' user gets an explanation, and the browser is not opened.
                If LoggedOn = False Then
                    XtraMessageBox.Show("Please sign in to Cylavio before clicking the 'Buy Now' button.", "Buy Now", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' Process.Start with a web address opens it in the system's default browser. The
                ' username and eUser.Email are appended as query values without encoding, so a
                ' value containing "&" or "#" would split the query.
                System.Diagnostics.Process.Start("http://www.rentalsuite.example/PropertyManager/ProUpgrade.aspx?Username=" + Username + "&email=" + eUser.Email)

            Case "navip"
                ShowIPRestrictions()
            Case "navinfochannel"
                ShowInfo()
            Case "navpropertyaddress"
                ShowPropertyLocation()
            Case "navbedsbathssize"
                ShowPropertyDetails()
            Case "navdescriptions"
                ShowDescriptions()
            Case "navimagegallery"
                ShowImageGallery()
            Case "nav360"
                Show360()
            Case "navmediaplayersettings"
                ShowMediaPlayerSettings()
            Case "navgoogle"
                ' The panel is shown before LoadGoogle runs, so the user sees it while it loads.
                ShowPanel(pnlGoogle)
                pnlGoogle.LoadGoogle()
                InfoScreen("infoPropertyDetailsAnalytics")
            Case "navworksorder"
                ShowWorksOrders(True)
            Case "navownerescrow"
                ' VB's And evaluates both sides here. The option is refused only when the user is
                ' neither managed nor an MC account; either flag being True lets it through. The
                ' same test appears in the inventory route and in ShowWorksOrders.
                If eUser.IsUserManaged = False And eUser.MC = False Then
                    MsgBoxDX("This option is only availble if your Management Company uses Cylavio Property Manager.", "Option not available", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' The mode flag is set before GetEscrowAccount, so the fetch runs with the
                    ' owner setting. The MC route further down sets EscrowOwnerMode to False on
                    ' pnlMCEscrow in the same way.
                    pnlOwnerEscrow.EscrowOwnerMode = True
                    ShowPanel(pnlOwnerEscrow)
                    pnlOwnerEscrow.GetEscrowAccount(0)
                    InfoScreen("infoOwnerEscrow")
                End If
            Case "navownerinventory"
                If eUser.IsUserManaged = False And eUser.MC = False Then
                    MsgBoxDX("This option is only availble if your Management Company uses Cylavio Property Manager.", "Option not available", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' OwnerMode is set before GetInventory, matching the MC inventory route, which
                    ' sets it to False on pnlMCInventory.
                    pnlInventory.OwnerMode = True
                    ShowPanel(pnlInventory)
                    pnlInventory.GetInventory()
                    InfoScreen("infoOwnerInventory")
                End If
            Case "navwebpropertydisplayoptions"
                ShowPropertyDisplayOptions()

            Case "navgeneralquotesettings"
                ShowQuoteSettings()
            Case "naveditrates"
                InfoScreen("infoQuoteSettingsEditRateBand")
                ' MC accounts get the rate-set panel and other users get the simpler rates group.
                ' The hint page is the same for both, because InfoScreen runs before the branch.
                If eUser.MC = True Then
                    ShowPanel(pnlMCRateSettings)
                    pnlMCRateSettings.GetRateSets()
                Else
                    ShowPanel(grpRates)
                    grpRates.LoadRates()
                End If
            Case "navsavedquotes"
                ShowSavedQuotes(True)
            Case "navquote"
                ShowGetQuote()

            Case "navquoteadditions"
                ShowQuoteAdditions()

            Case "navwebdomainname"
                ShowPanel(pnlWebDomain)
                InfoScreen("infoWebSettingsDomainName")
            Case "navwebthemes"
                ShowWebThemes()
            Case "navwebtopparagraph"
                ShowHomePageTopParagraph()
            Case "navwebbottomparagraph"
                ShowHomePageBottomParagraph()
            Case "navwebmcservices"
                ShowAboutUs()
            Case "navsortproperties"
                ShowPropertySortOrder()
            Case "navimagelibrary"
                ShowPanel(pnlWebImageLibrary)
                pnlWebImageLibrary.GetImages()
                InfoScreen("infoWebSettingsWebImageLibrary")
            Case "navwebcontactform"
                ShowWebsiteContactForm()
            Case "naveditwebpages"
                ShowCustomWebPages()
            Case "navwebmetatags"
                ShowSEO()
            Case "navgeneralwebsettings"
                ShowWebGeneralSettings()
            Case "navembedhtml"
                ' PropertyID 0 means no property is selected. The embed codes are generated only
                ' for a non-zero property.
                If PropertyID <> 0 Then
                    ShowPanel(PnlEmbedHTML)
                    PnlEmbedHTML.GenerateCodes()
                    InfoScreen("infoWebSettingsEmbed")
                Else
                    XtraMessageBox.Show("You have not yet added and selected a property, so this option is unavailable.", "Can not generate HTML Code", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Case "navviewenquiries"
                ' Unlike most routes, this one loads the enquiries before the panel is shown.
                pnlViewWebEnquiries.GetEnquiries()
                ShowPanel(pnlViewWebEnquiries)
                InfoScreen("infoPropertyWebEnquiries")
            Case "navtestimonials"
                ShowTestimonials()
            Case "navcontacts"
                ShowPanel(pnlContacts)
                pnlContacts.GetContacts()
                InfoScreen("InfoMCContacts")

            Case "navfuturebookings"
                ShowBookingSchedule()
            Case "navbookingslist"
                ShowPanel(pnlShowAllBookings)
                pnlShowAllBookings.GetBookings(True)
                InfoScreen("InfoMCBookingList")

            Case "navcreditcard"
                ShowCreditCardScreen()

            Case "navmcsettings"
                ShowMCSettings()

            Case "navescrowaccounts"
                ShowPanel(pnlMCEscrow)
                ' The MC escrow view always opens with owner mode off and with account argument 0.
                pnlMCEscrow.EscrowOwnerMode = False
                pnlMCEscrow.GetEscrowAccount(0)
                InfoScreen("InfoMCEscrowAccount")

            Case "navescrowrecurring"
                ShowPanel(pnlEscrowRecurring)
                pnlEscrowRecurring.LoadPayments()
                InfoScreen("InfoMCRecurringPayments")

            Case "navsetmonthend"
                ' Month-end runs on pnlMCEscrow without ShowPanel, so the panel that is currently
                ' visible does not change.
                InfoScreen("infoMCFinalizeMonth")
                pnlMCEscrow.SetMonthEnd()

            Case "navcleansescrow"
                ShowPanel(pnlCleansEscrow)
                pnlCleansEscrow.LoadCleans()
                InfoScreen("infoMCProcessCleans")

            Case "navmcpropertydetails"
                ShowMCSpecificPropertyDetails()

            Case "navtaxreports"
                ShowTaxReports()

            Case "navmanageowners"
                ShowPanel(pnlMCManageUsers)
                pnlMCManageUsers.GetUsers()
                InfoScreen("infoMCManageOwners")

            Case "navworksordering"
                ShowWorksOrders(False)

            Case "navcleaningschedule"
                ShowCleaningSchedule()

            Case "navbackup"
                ' DataBackup runs before the hint page is set, so the hint appears only after the
                ' backup call returns.
                DataBackup()
                InfoScreen("infoMCBackUpDataLocally")
            Case "navmcinventory"
                pnlMCInventory.OwnerMode = False
                ShowPanel(pnlMCInventory)
                pnlMCInventory.GetInventory()
                InfoScreen("infoMCInventories")
            Case "navdashboard"
                ShowDashboard()
            Case "navinvoices"
                ShowInvoices()
            Case "navcustomreports"
                ShowCustomReports()
            Case "navtemplates"
                ShowTemplates()

            Case "navbookingagents"
                ShowBookingAgents()

            Case "navgetbookings"

            Case "navliveviewmediaplayer"
                ShowPreviewFlash()

            Case "navliveviewwebsite"
                ' The preview opens with both arguments set to 0.
                ShowPreviewWebsite(0, 0)

        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Opens the uploaded-photos form modally. Its images are fetched before ShowDialog, and this
    ''' routine blocks until the dialog closes.
    ''' </summary>
    Sub navUploadedImages_Click()
        Dim frm As New frmViewUploadedPhotos
        frm.GetUploadedImages()
        frm.ShowDialog()
    End Sub

    Sub ShowTaxReports()

        ' The wait message appears before the panel is created and loaded, because both steps can
        ' take time.
        ShowPleaseWait("Loading Tax Reports...")
        CreateTaxReportsControls()
        pnlSalesTaxReports.GetTaxReport()
        ShowPanel(pnlSalesTaxReports)

        InfoScreen("infoMCSalesTouristTax")

    End Sub
    ''' <summary>
    ''' Creates the tax-report panel only on first use. Later calls reuse the same instance, which
    ''' keeps whatever state it already holds. The wait cursor covers the construction and the
    ''' AddPanel call.
    ''' </summary>
    Sub CreateTaxReportsControls()
        If pnlSalesTaxReports Is Nothing Then
            Cursor = Cursors.WaitCursor
            Status("Loading Tax Reports")
            UpdateProgressBar()
            pnlSalesTaxReports = New panelSalesTouristTaxReports
            AddPanel(pnlSalesTaxReports)

            Cursor = Cursors.Default
        End If
    End Sub

    Sub ShowPropertyMap()

        CreatePropertyMapControl()
        pnlPropertyMap.LoadMap()
        ShowPanel(pnlPropertyMap)

        InfoScreen("infoUseraccountInfoPropertyMap")

    End Sub

    ''' <summary>
    ''' With GetArchivedQuotes True, the archived quotes are fetched first and then the current
    ''' quotes, both before the panel is shown. The navigation route always passes True.
    ''' </summary>
    Sub ShowSavedQuotes(ByVal GetArchivedQuotes As Boolean)
        InfoScreen("infoQuoteSettingsViewSavedQuotes")
        If GetArchivedQuotes = True Then
            pnlSavedQuotes.GetArchivedQuotes()
        End If
        pnlSavedQuotes.GetQuotes()
        ShowPanel(pnlSavedQuotes)
    End Sub
    Sub ShowGetQuote()
        ShowPanel(pnlQuoter)
        InfoScreen("infoQuoteSettingsRunQuote")
    End Sub
    Sub ShowQuoteSettings()
        ShowPleaseWait("Loading ...")
        CreateQuoteSettings()
        ' DoEvents lets queued UI messages run between the slow loads, so the wait message and the
        ' form can repaint while settings and then tax rates are fetched.
        Application.DoEvents()
        pnlQuoteSettings.GetQuoteSettings()
        Application.DoEvents()
        pnlQuoteSettings.GetTaxRates()
        Application.DoEvents()
        ShowPanel(pnlQuoteSettings)
        ' The wait message is hidden only after the panel is shown, so the user never sees a blank
        ' area between the two.
        HidePleaseWait()
        InfoScreen("infoQuoteSettingsCurrencyTax")
    End Sub

    Sub ShowAboutSecureTrack()
        CreateWebHelp()
        ' Reuses the help browser panel for this page and turns its scroll bars on. The header
        ' label is then replaced with the info icon and a fixed title, overriding what the click
        ' handler set.
        wbHelp.Browser.Navigate("http://www.rentalsuite.example/SecureTrack/index.aspx")
        wbHelp.Browser.ScrollBarsEnabled = True
        ShowPanel(wbHelp)
        lblCurrentPage.Appearance.Image = My.Resources.info
        lblCurrentPage.Text = "  SecureTrack Help"
        InfoScreen("infoUseraccountInfoSecureTrack")
    End Sub

    Sub ShowSEO()
        ShowPleaseWait("Loading ...")
        CreateSEOSettings()
        ShowPanel(pnlWebSearchEngines)
        pnlWebSearchEngines.GetSEO()
        InfoScreen("infoWebSettingsSearchEngine")
        HidePleaseWait()
    End Sub

    ''' <summary>
    ''' Advanced settings are fetched before general settings, and both after the panel is shown.
    ''' </summary>
    Sub ShowWebGeneralSettings()
        CreateWebGeneralSettings()
        ShowPanel(pnlWebGeneralSettings)
        pnlWebGeneralSettings.GetAdvancedSettings()
        pnlWebGeneralSettings.GetGeneralSettings()
        InfoScreen("infoWebSettingsGeneralSettings")
    End Sub

    Sub ShowCustomWebPages()
        CreateCustomWebPages()
        ShowPanel(pnlEditWebpages)
        pnlEditWebpages.GetCustomWebPages()
        InfoScreen("infoWebSettingsCustomWebPages")
    End Sub

    Sub ShowTestimonials()
        CreateTestimonials()
        InfoScreen("infoWebSettingsTestimonials")
        ShowPanel(pnlTestimonials)
        pnlTestimonials.GetTestimonials()

    End Sub

    Sub ShowWebsiteContactForm()
        CreateContactForm()
        ShowPanel(pnlContactForm)
        pnlContactForm.LoadPage()
        InfoScreen("infoWebSettingsContactForm")
        ' Overrides the caption from the clicked link with a fixed title.
        lblCurrentPage.Text = "  Contact Us"
    End Sub

    Sub ShowAboutUs()
        CreateAboutUs()
        ShowPanel(pnlAboutUs)

        lblCurrentPage.Appearance.Image = navWebsiteSettings.LargeImage
        pnlAboutUs.LoadPage()
        ' MC accounts and other users get different hint pages and header titles for the same
        ' panel.
        If eUser.MC = True Then
            InfoScreen("infoWebSettingsMCPage")
            lblCurrentPage.Text = "  MC Services"
        Else
            InfoScreen("infoWebSettingsAboutUsPage")
            lblCurrentPage.Text = "  About Us"
        End If
    End Sub

    Sub ShowWebThemes()
        CreateWebThemes()
        ShowPanel(pnlWebThemes)
        lblCurrentPage.Appearance.Image = navWebsiteSettings.LargeImage
        lblCurrentPage.Text = "  Themes"
        pnlWebThemes.GetThemes()
        InfoScreen("infoWebSettingsTheme")
    End Sub

    Sub ShowHomePageTopParagraph()
        CreateHomePageTopParagraph()
        ShowPanel(pnlHomePageTopParagraph)
        lblCurrentPage.Appearance.Image = navWebsiteSettings.LargeImage
        lblCurrentPage.Text = "  Home Page Top Paragraph"
        pnlHomePageTopParagraph.LoadPage()
        InfoScreen("infoWebSettingsTopParagraph")
    End Sub

    Sub ShowHomePageBottomParagraph()
        CreateHomePageBottomParagraph()
        ShowPanel(pnlHomePageBottomParagraph)
        lblCurrentPage.Appearance.Image = navWebsiteSettings.LargeImage
        lblCurrentPage.Text = "  Home Page Bottom Paragraph"
        pnlHomePageBottomParagraph.LoadPage()
        InfoScreen("infoWebSettingsBottomParagraph")
    End Sub


    Sub ShowQuoteAdditions()
        CreateQuoteAdditionsControl()
        InfoScreen("infoQuoteSettingsCartSettings")
        pnlQuoteAdditions.GetQuoteAdditions()
        ShowPanel(pnlQuoteAdditions)
    End Sub
    Sub ShowAccessControl()
        ' Signed-out users get the not-logged-in notice, and no panel is created or shown.
        If LoggedOn = False Then
            ShowNotLoggedIn()
            Exit Sub
        End If
        CreateAccessControl()
        ShowPanel(pnlAccessControl)
        ' Shares its hint key with ShowUserChangeTracking and ShowAboutSecureTrack.
        pnlAccessControl.GetUsers()
        InfoScreen("infoUseraccountInfoSecureTrack")
    End Sub


    Sub ShowUserChangeTracking()
        ' Signed-out users are stopped here, the same way as in ShowAccessControl.
        If LoggedOn = False Then
            ShowNotLoggedIn()
            Exit Sub
        End If
        CreateUserChangeTracking()
        ShowPanel(pnlUserChangeTracking)

        pnlUserChangeTracking.LoadData()


        InfoScreen("infoUseraccountInfoSecureTrack")
    End Sub

    Sub ShowPropertySortOrder()
        CreateWebPropertySortOrderMCControl()
        InfoScreen("infoWebSettingsPropertySortOrder")
        pnlWebPropertySortOrderMC.GetPropertySortList()
        ShowPanel(pnlWebPropertySortOrderMC)
    End Sub

    ''' <summary>
    ''' OwnerMode True builds and shows the owner's works-order panel; False uses the separate MC
    ''' panel. In both cases the mode is set before LoadLayout and GetWorksOrders run. Users who are
    ''' neither managed nor MC are stopped before any panel is created.
    ''' </summary>
    Sub ShowWorksOrders(ByVal OwnerMode As Boolean)

        If eUser.IsUserManaged = False And eUser.MC = False Then
            MsgBoxDX("This option is only availble if your Management Company uses Cylavio Property Manager.", "Option not available", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If OwnerMode = True Then  'Owner side 
            CreateWorksOrderControl()
            pnlWorksOrder.OwnerMode = OwnerMode
            pnlWorksOrder.LoadLayout()
            ShowPanel(pnlWorksOrder)
            pnlWorksOrder.GetWorksOrders()
            InfoScreen("infoOwnerWorkOrders")
        Else 'MC 
            CreateMCWorksOrderControl()
            pnlMCWorksOrder.OwnerMode = OwnerMode
            pnlMCWorksOrder.LoadLayout()
            ShowPanel(pnlMCWorksOrder)
            pnlMCWorksOrder.GetWorksOrders()
            InfoScreen("infoMCWorksOrders")
        End If

    End Sub
    Sub ShowMCSettings()
        CreateMCSettingsControl()
        ShowPanel(pnlMCSettings)
        pnlMCSettings.GetMCSettings()
        InfoScreen("InfoMCGeneralSettings")
    End Sub
    Sub ShowCreditCardDetails()
        CreateCreditCardDetailsControl()
        pnlCreditCardDetails.GetCurrentCardSummary()
        ShowPanel(pnlCreditCardDetails)
    End Sub

    ''' <summary>
    ''' Booking access is fetched before all bookings are loaded, with False passed to
    ''' LoadAllBookings.
    ''' </summary>
    Sub ShowBookingSchedule()
        ShowPleaseWait("Loading ...")
        CreateBookingsScheduleControl()
        ShowPanel(pnlMCBookingsSchedule)

        pnlMCBookingsSchedule.GetMCBookingAccess()
        pnlMCBookingsSchedule.LoadAllBookings(False)
        InfoScreen("infoMCBookingSchedule")

    End Sub

    Sub ShowInvoices() ' "navinvoices"
        CreateInvoicesAndassetsControl()
        ShowPanel(pnlInvoices)
        pnlInvoices.GetInvoices()

        InfoScreen("infoMCBillPaymentsAndAssets")

    End Sub
    Sub ShowCustomReports() '"navcustomreports"
        CreateCustomReportsControl()
        ShowPanel(pnlCustomReports)
        InfoScreen("infoMCReportWriter")
    End Sub
    Sub ShowTemplates()
        ShowPleaseWait("Loading ...")
        CreateEmailTemplatesControl()
        ShowPanel(pnlTemplates)
        pnlTemplates.GetTemplates()
        HidePleaseWait()
        InfoScreen("infoMCNewsLettersAndTemplates")
    End Sub
    Sub ShowPropertyLocation()
        CreatePropertyLocationControl()
        grpPropertyLocation.GetPropertyLocationDetails()
        ShowPanel(grpPropertyLocation)

        InfoScreen("infoPropertyDetailsAddress")

    End Sub

    Sub Show360()
        ' Binding happens before the panel is shown. No separate fetch call is made here.
        Bind360Tour()
        ShowPanel(pnl360Tour)

        InfoScreen("infoPropertyDetails360Tour")

    End Sub


    Sub ShowPropertyDetails()
        BindPropertyDetails()
        ShowPanel(grpPropertyDetails)
        InfoScreen("infoPropertyDetailsPropertyFeatures")
    End Sub

    ''' <summary>
    ''' CreateOverview runs before BindOverview, and the overview details are fetched after the
    ''' panel is visible.
    ''' </summary>
    Sub ShowOverview()
        CreateOverview()
        BindOverview()
        ShowPanel(grpOverview)
        grpOverview.GetOverviewDetails()
        InfoScreen("infoUserAccountOverview")
    End Sub

    Sub ShowMediaPlayerSettings()

        BindMediaPlayerSettings()
        ShowPanel(pnlMediaPlayerSettings)
        pnlMediaPlayerSettings.GetMediaPlayers()
        InfoScreen("infoPropertyDetailsMediaPlayerSettings")

    End Sub

    Sub ShowPropertyDisplayOptions()

        CreatePropertyDisplayOptions()
        pnlPropertyDisplayOptions.GetWebPropertyDisplayOptions()
        ShowPanel(pnlPropertyDisplayOptions)
        InfoScreen("infoPropertyDetailsContact")
    End Sub

    ''' <summary>
    ''' Property details load before the panel is shown, and the community list and property classes
    ''' load afterwards.
    ''' </summary>
    Sub ShowMCSpecificPropertyDetails()
        BindMCPropertyDetails()
        pnlMCPropertyDetails.GetPropertyDetails()
        ShowPanel(pnlMCPropertyDetails)
        pnlMCPropertyDetails.GetCommunityList()
        pnlMCPropertyDetails.GetPropertyClasses()
        InfoScreen("infoMCSpecificPropertyDetails")
    End Sub

    ''' <summary>
    ''' Uses pnlStills directly, with no create or bind step, so it relies on the panel already
    ''' existing.
    ''' </summary>
    Sub ShowImageGallery()
        ShowPanel(pnlStills)
        pnlStills.GetImages()
        InfoScreen("infoPropertyDetailsImageGallery")
    End Sub
    ''' <summary>
    ''' Makes the user-account nav group visible. The extra nav item is shown only for MC accounts,
    ''' and nothing here hides it again.
    ''' </summary>
    Sub ShowLogon()
        ShowPanel(PnlAccount)
        navGroupUserAccount.Visible = True
        If eUser.MC = True Then
            navBarSecureTrack.Visible = True
        End If
        InfoScreen("infoUserAccountLogOnAddUser")
    End Sub
    Sub ShowDescriptions()
        CreateDescriptions()
        ShowPanel(pnlText)
        ' Loads description sets with the flags True and False.
        pnlText.GetDescriptionSets(True, False)
        InfoScreen("infoPropertyDetailsDescriptions")
    End Sub

    Sub ShowEditAccount()
        ShowPanel(PnlAccount)
        ' Shows the same account panel as ShowLogon, then switches it into edit mode.
        PnlAccount.EditAccount()
        InfoScreen("infoUserAccountEditUserAccount")
    End Sub
    Sub ShowIPRestrictions()
        ' In demo mode this route returns silently: no message, no panel change.
        If DemoMode = True Then
            Exit Sub
        Else
            CreateIPRestrictionsControl()


            BindIPRestrictions()

            ShowPanel(pnlIPRestrictions)
            pnlIPRestrictions.GetRestrictions()
            InfoScreen("infoIPSecurity")
        End If

    End Sub
    ''' <summary>
    ''' Not reached from the navigation handler, whose "navgetbookings" case calls nothing. It sets
    ''' its own header text and icon, then loads bookings after the panel is shown.
    ''' </summary>
    Sub ShowGetBookings()
        If LoggedOn = False Then
            ShowNotLoggedIn()
            Exit Sub
        End If
        lblCurrentPage.Text = "  Reservation Exchange"
        lblCurrentPage.Appearance.Image = My.Resources.navCRS16
        CreateGetBookingsControl()
        ShowPanel(pnlGetBookings)
        pnlGetBookings.GetCylavioBookings()
        InfoScreen("")

    End Sub
    Sub ShowBookingAgents()
        ' Creates the booking-agents panel only once and registers it with AddPanel. The four
        ' fetches then run on every visit, before the panel is shown.
        If pnlBookingAgents Is Nothing Then
            pnlBookingAgents = New panelSuperSites
            AddPanel(pnlBookingAgents)
        End If
        InfoScreen("infoMCBookingAgents")
        pnlBookingAgents.GetAgents()
        pnlBookingAgents.GetAgentList()
        pnlBookingAgents.GetRateSets()
        pnlBookingAgents.GetSuperSiteAgents()
        ShowPanel(pnlBookingAgents)
    End Sub
    Sub ShowAnnouncements()
        CreateAnnouncements()
        ' The Cylavio2020 flag decides which announcements page is loaded.
        If Cylavio2020 = True Then
            pnlAnnouncements.Browser.Navigate("http://www.partnersite.example/announcements.html")
        Else
            pnlAnnouncements.Browser.Navigate("http://www.rentalsuite.example/web/Dashboard/HomeOwner/indexHomeowner.aspx")
        End If
        ' The panel is shown after navigation starts, and the header text is fixed to
        ' "Announcements".
        ShowPanel(pnlAnnouncements)
        InfoScreen("")
        lblCurrentPage.Text = "  Announcements"
    End Sub
    Sub ShowDashboard()
        lblCurrentPage.Text = "  Dashboard"
        ' Creates and registers the dashboard panel only on first use.
        If pnlDashboard Is Nothing Then : pnlDashboard = New panelDashBoard : AddPanel(pnlDashboard) : End If

        ShowPanel(pnlDashboard)
        pnlDashboard.GotoDashBoardPage()
        ' Unlike the other routes, this one points the hint browser directly at a dashboard page
        ' keyed by eUser.EncodedID, rather than calling InfoScreen.
        webHints.Navigate("http://www.rentalsuite.example/info-ScreensApp/infoDashboard.aspx?ID=" & eUser.EncodedID)

    End Sub
    Sub ShowCleaningSchedule()

        ' Creates the cleaning-schedule panel on first use. The cleans are fetched before the
        ' panel is shown.
        If pnlCleaningSchedule Is Nothing Then : pnlCleaningSchedule = New PanelCleaningSchedule : AddPanel(pnlCleaningSchedule) : End If
        pnlCleaningSchedule.GetCleans()
        ShowPanel(pnlCleaningSchedule)
        InfoScreen("infoMCCleaningSchedule")

    End Sub
    Sub ShowCreditCardScreen()
        ' Creates the card-processing panel on first use. The card grid is bound after the panel
        ' is visible.
        If pnlMCCC Is Nothing Then : pnlMCCC = New PanelCreditCardProcessing : AddPanel(pnlMCCC) : End If
        ShowPanel(pnlMCCC)
        pnlMCCC.BindCardGrid()
        InfoScreen("InfoMCCCProcessing")
    End Sub

End Class
