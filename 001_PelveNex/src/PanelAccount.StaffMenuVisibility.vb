' Enables or disables the staff-facing buttons and navigation items on frmCylavio, and two buttons
' on this panel, from the permission flags in General.eUser.AccessControl. Nearly every control
' gets the same rule: while EnableAccessControl is on, the control is enabled only when its own
' flag is True, and while it is off the control is enabled outright. The access-control and
' change-tracking items and the reset-password button break that rule, so they stay locked unless
' the user qualifies. Nothing is cached, so each call reads the flags afresh, and General.eUser
' and its AccessControl must already be set, since every assignment dereferences them.
Partial Public Class PanelAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each assignment stands alone and can be repeated, so calling this again after the user's
    ''' flags change brings every listed control back in line. Controls not named here keep whatever
    ''' Enabled state they already had. Several flags drive more than one control, so changing one
    ''' flag's meaning moves all the controls tied to it.
    ''' </summary>
    Public Sub SetStaffMenuVisibility()
        ' The outer If is the short-circuit ternary. When EnableAccessControl is True it evaluates
        ' the IIf, which yields True only when WS_TMA equals True. When EnableAccessControl is
        ' False it yields the literal True without looking at WS_TMA. Example: EnableAccessControl
        ' True and WS_TMA False gives False, so the button is disabled. EnableAccessControl False
        ' gives True whatever WS_TMA holds. IIf returns Object, so its result is converted to
        ' Boolean when assigned to Enabled.
        frmCylavio.btnWebsiteEditor.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_TMA = True,
                                                                                                                                        True, False), True)
        ' The _TMA flags gate only the top-level area buttons. The menu items further down read
        ' their own flags, so denying PD_TMA here does not by itself disable the property details
        ' items, and the reverse holds too.
        frmCylavio.btnPropertyDetails.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.PD_TMA = True,
                                                                                                                                        True, False), True)
        ' BM_TMA is the only bookings-manager flag read in this method. The bookings list and
        ' schedule items further down are governed by MC_ flags instead.
        frmCylavio.btnBookingsManager.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.BM_TMA = True,
                                                                                                                                    True, False), True)
        ' MC_TMA enables the management company button. Each management company menu item below
        ' still needs its own MC_ flag, so both must be True for a restricted user to reach an
        ' item through this button.
        frmCylavio.btnManagementCompany.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_TMA = True,
                                                                                                                                            True, False), True)
        ' QM_TMA likewise gates only the quotes-manager button, independently of the QM_ item
        ' flags such as QM_GetQuote.
        frmCylavio.btnQuotesManager.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.QM_TMA = True,
                                                                                                                                        True, False), True)

        ' Adding and deleting properties read separate flags, so a restricted user can be allowed
        ' to add properties without being allowed to delete them.
        frmCylavio.btnAddProperty.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.AddNewProperty = True,
                                                                                                                                        True, False), True)
        ' DeleteProperty is checked on its own. AddNewProperty = True does not imply delete
        ' rights, and with access control off both buttons are enabled.
        frmCylavio.btnDeleteProperty.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.DeleteProperty = True,
                                                                                                                                            True, False), True)

        '*****SET WEBSITE MENU
        frmCylavio.navWebThemes.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_Themes = True,
                                                                                                                                    True, False), True)
        ' The website menu items follow the same pattern with WS_ flags. The homepage top and
        ' bottom paragraphs have separate flags, so a user may edit one and not the other.
        frmCylavio.navWebTopParagraph.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_HomepageTopParagraph = True,
                                                                                                                                       True, False), True)
        frmCylavio.navWebBottomParagraph.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_HomePageBottomParagraph = True,
                                                                                                                                          True, False), True)
        ' navWebMCServices reads WS_MCServicesPage, not an MC_ flag, so it belongs to the website
        ' permission set even though it concerns management company content.
        frmCylavio.navWebMCServices.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_MCServicesPage = True,
                                                                                                                                    True, False), True)
        frmCylavio.navWebContactForm.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_ContactForm = True,
                                                                                                                                    True, False), True)
        frmCylavio.navTestimonials.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_Testimonials = True,
                                                                                                                                    True, False), True)
        frmCylavio.navEditWebPages.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_CustomWebPages = True,
                                                                                                                                    True, False), True)
        ' Which permission applies is decided by the flag named in the expression, not by the
        ' control's name. navWebMetaTags follows WS_SearchEngineOptimization, and navGoogle below
        ' follows WS_WebAnalytics.
        frmCylavio.navWebMetaTags.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_SearchEngineOptimization = True,
                                                                                                                                    True, False), True)
        frmCylavio.navWebDomainName.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_DomainNames = True,
                                                                                                                                    True, False), True)
        frmCylavio.navGeneralWebSettings.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_GeneralSettings = True,
                                                                                                                                    True, False), True)
        ' navimageLibrary (WS_WebImageLibrary) and navimageGallery (WS_ImageGallery) are separate
        ' screens with separate flags, so granting one leaves the other unaffected.
        frmCylavio.navimageLibrary.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_WebImageLibrary = True,
                                                                                                                                    True, False), True)
        frmCylavio.navGoogle.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_WebAnalytics = True,
                                                                                                                                    True, False), True)
        ' Viewing web enquiries has its own flag, apart from WS_ContactForm, so a user can read
        ' enquiries without being able to change the contact form settings.
        frmCylavio.navViewEnquiries.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_ViewWebEnquiries = True,
                                                                                                                                    True, False), True)
        frmCylavio.navSortProperties.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_PropertySortOrder = True,
                                                                                                                                    True, False), True)
        frmCylavio.navDescriptions.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_Descriptions = True,
                                                                                                                                    True, False), True)
        frmCylavio.navimageGallery.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_ImageGallery = True,
                                                                                                                                    True, False), True)
        ' Display options, media player settings, the 360 tour and embedded HTML codes each have a
        ' distinct WS_ flag. With access control on, any of them can be withheld individually.
        frmCylavio.navWebPropertyDisplayOptions.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_DisplayOptions = True,
                                                                                                                                    True, False), True)
        frmCylavio.navMediaPlayerSettings.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_MediaPlayerSettings = True,
                                                                                                                                    True, False), True)
        frmCylavio.nav360.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_360Tour = True,
                                                                                                                                    True, False), True)
        frmCylavio.navEmbedHTML.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.WS_EmbedHTMLCodes = True,
                                                                                                                                    True, False), True)
        '****SET PROPERTY DETAILS MENU
        frmCylavio.navPropertyAddress.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.PD_PropertyNameLocation = True,
                                                                                                                                    True, False), True)
        ' The property details menu holds two items here. navPropertyAddress follows
        ' PD_PropertyNameLocation, and navBedsBathsSize follows PD_PropertyFeatures.
        frmCylavio.navBedsBathsSize.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.PD_PropertyFeatures = True,
                                                                                                                                    True, False), True)
        '****SET MANAGMENT COMPANY MENU
        frmCylavio.navWorksOrder.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_WorksOrders = True,
                                                                                                                                    True, False), True)
        ' MC_OwnerAccount also drives navEscrowAccounts further down, so the two owner-account
        ' entry points are always enabled or disabled together.
        frmCylavio.navOwnerEscrow.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_OwnerAccount = True,
                                                                                                                                    True, False), True)
        ' MC_Inventories also drives navMCinventory below, so owner and management company
        ' inventories share one permission.
        frmCylavio.navOwnerinventory.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_Inventories = True,
                                                                                                                                    True, False), True)
        ' MC_Dashboard is read for three controls: this bar button, navDashBoard and this panel's
        ' btnGoToDashboard. All three end up with the same Enabled value.
        frmCylavio.BarButtonDashboard.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_Dashboard = True,
                                                                                                                          True, False), True)
        frmCylavio.navDashBoard.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_Dashboard = True,
                                                                                                                         True, False), True)
        ' btnGoToDashboard is a control of this panel, not of frmCylavio, and it follows the same
        ' MC_Dashboard rule as the two dashboard entries on the form.
        btnGoToDashboard.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_Dashboard = True,
                                                                                                                          True, False), True)
        ' Visibility is forced to Always whatever the permission says. A denied user therefore
        ' sees the dashboard bar button greyed out rather than hidden, because only Enabled
        ' carries the permission.
        frmCylavio.BarButtonDashboard.Visibility = DevExpress.XtraBars.BarItemVisibility.Always


        ' Managing owners is gated apart from MC_OwnerAccount, so a user may maintain owner
        ' records without access to their escrow accounts.
        frmCylavio.navManageOwners.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_ManageOwners = True,
                                                                                                                                    True, False), True)
        ' navFutureBookings reads MC_BookingsSchedule and navBookingsList reads MC_BookingsList,
        ' so the schedule and list views can be granted separately.
        frmCylavio.navFutureBookings.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_BookingsSchedule = True,
                                                                                                                                    True, False), True)
        frmCylavio.navBookingsList.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_BookingsList = True,
                                                                                                                                    True, False), True)
        ' The cleaning schedule view (MC_CleaningSchedule) is separate from processing cleans
        ' (MC_ProcessCleans) further down, so viewing does not imply processing.
        frmCylavio.navCleaningSchedule.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_CleaningSchedule = True,
                                                                                                                                    True, False), True)
        ' navTaxReports reads MC_SalesTouristTaxReports, while navCustomReports below reads
        ' MC_Reporting, so the two report screens are permissioned apart.
        frmCylavio.navTaxReports.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_SalesTouristTaxReports = True,
                                                                                                                                    True, False), True)
        frmCylavio.navMCinventory.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_Inventories = True,
                                                                                                                                    True, False), True)
        ' navBalanceDueReminders is governed by MC_ScheduleReminders.
        frmCylavio.navBalanceDueReminders.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_ScheduleReminders = True,
                                                                                                                                    True, False), True)
        frmCylavio.navContacts.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_Contacts = True,
                                                                                                                                    True, False), True)
        ' Credit card processing here uses MC_CreditCardProcessing. The account's own card
        ' details, under the user account menu, use UA_CreditCardDetails, so the two are
        ' independent.
        frmCylavio.navCreditCard.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_CreditCardProcessing = True,
                                                                                                                                    True, False), True)
        frmCylavio.navMCPropertyDetails.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_MCSpecificPropertyDetails = True,
                                                                                                                                    True, False), True)
        ' navWorksOrdering reads MC_WorksOrders, the same flag as navWorksOrder above, so both
        ' works-order entries share one Enabled value.
        frmCylavio.navWorksOrdering.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_WorksOrders = True,
                                                                                                                                    True, False), True)
        ' navinvoices is governed by MC_BillPaymentAssets.
        frmCylavio.navinvoices.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_BillPaymentAssets = True,
                                                                                                                                    True, False), True)
        frmCylavio.navMCSettings.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_GeneralSettings = True,
                                                                                                                                    True, False), True)
        frmCylavio.navCustomReports.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_Reporting = True,
                                                                                                                                    True, False), True)
        ' navBackup is enabled by MC_CopyDataLocally, so with access control on, copying data
        ' locally is withheld unless that flag is True.
        frmCylavio.navBackup.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_CopyDataLocally = True,
                                                                                                                                    True, False), True)

        ' Newsletter templates and booking agents each have their own MC_ flag and fall back to
        ' enabled when access control is off, like the other items in this group.
        frmCylavio.navTemplates.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_NewsLettersTemplates = True,
                                                                                                                                    True, False), True)
        frmCylavio.navBookingAgents.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_BookingAgents = True,
                                                                                                                                    True, False), True)
        frmCylavio.navEscrowAccounts.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_OwnerAccount = True,
                                                                                                                                    True, False), True)
        ' Recurring escrow payments read MC_RecurringPayments, independently of MC_OwnerAccount,
        ' which gates the escrow accounts themselves.
        frmCylavio.navEscrowRecurring.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_RecurringPayments = True,
                                                                                                                                    True, False), True)
        frmCylavio.navCleansEscrow.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_ProcessCleans = True,
                                                                                                                                    True, False), True)
        ' Month-end finalisation has its own flag, MC_FinalizeMonth, so it can be withheld from
        ' users who may otherwise process escrow items.
        frmCylavio.navSetMonthEnd.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.MC_FinalizeMonth = True,
                                                                                                                                    True, False), True)
        '****SET QUOTES MENU
        frmCylavio.navQuote.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.QM_GetQuote = True,
                                                                                                                                    True, False), True)
        ' QM_GetQuote drives both navQuote and this bar button, so the two quote entry points
        ' always agree.
        frmCylavio.BarButtonQuote.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.QM_GetQuote = True,
                                                                                           True, False), True)
        ' As with the dashboard button, the quote bar button is made visible unconditionally, and
        ' only its Enabled state reflects QM_GetQuote.
        frmCylavio.BarButtonQuote.Visibility = DevExpress.XtraBars.BarItemVisibility.Always


        ' The remaining quote items each read their own QM_ flag. For example, QM_EditRates True
        ' with QM_QuoteSettings False enables rate editing but not the general quote settings.
        frmCylavio.navGeneralQuoteSettings.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.QM_QuoteSettings = True,
                                                                                                                                    True, False), True)
        frmCylavio.navEditRates.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.QM_EditRates = True,
                                                                                                                                    True, False), True)
        frmCylavio.navQuoteAdditions.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.QM_CartSettings = True,
                                                                                                                                    True, False), True)
        frmCylavio.navSavedQuotes.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.QM_ViewSavedQuotes = True,
                                                                                                                                    True, False), True)

        '****SET USER ACCOUNT MENU
        frmCylavio.navCreateUser.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.UA_CreateNewOwner = True,
                                                                                                                                    True, False), True)
        ' The user account items follow the usual rule. Editing account details, IP restrictions
        ' and credit card details are each granted by a separate UA_ flag.
        frmCylavio.navEditAccount.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.UA_EditAccountDetails = True,
                                                                                                                                    True, False), True)
        frmCylavio.navIP.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.UA_IPRestrictions = True,
                                                                                                                                    True, False), True)
        frmCylavio.navCreditCardDetails.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.UA_CreditCardDetails = True,
                                                                                                                                    True, False), True)
        ' The fallback here is False, not True. When access control is switched off the
        ' access-control screen is disabled for everyone, and when it is on, only users with
        ' Administrator True get it. Example: EnableAccessControl False and Administrator True
        ' still gives False.
        frmCylavio.navAccessControl.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.Administrator = True,
                                                                                                                                    True, False), False)
        ' User change tracking also falls back to False, so it is enabled only when access control
        ' is on and UA_UserChangeTracking is True. Turning access control off therefore locks this
        ' item instead of opening it.
        frmCylavio.navUserChangeTracking.Enabled = If(General.eUser.AccessControl.EnableAccessControl, IIf(General.eUser.AccessControl.UA_UserChangeTracking = True,
                                                                                                                                     True, False), False)
        '****PASSWORD 

        If General.eUser.AccessControl.Administrator = True Then
            ' The reset-password button ignores EnableAccessControl and depends solely on
            ' Administrator. Example: with EnableAccessControl False and Administrator True, this
            ' button is enabled while navAccessControl above is disabled.
            btnResetPassword.Enabled = True
        Else
            ' Any user whose Administrator flag is not True gets the button disabled, including
            ' when access control is switched off and every other item falls back to enabled.
            btnResetPassword.Enabled = False
        End If

    End Sub

End Class
