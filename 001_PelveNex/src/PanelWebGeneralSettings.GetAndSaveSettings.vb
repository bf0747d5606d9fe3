' Loads, binds and saves the website settings edited on this panel through the General.VS service,
' passing the same user name, password and user ID on each call. GetGeneralSettings and
' GetAdvancedSettings each fill a DataSet, point a BindingSource at its table and then call the
' binding and helper routines. SaveGeneralSettings sends back only the changed rows, then runs the
' currency and location list saves. Advanced settings arrive as one DataSet holding an
' "AdvancedSettings" table and a "WebsiteSettings" table, each behind its own BindingSource.
' Because editors bind to the BindingSources and not to the tables, bindings made once keep
' following later reloads.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
''' <summary>
''' This screen is used to manage Website General Settings
''' </summary>
''' <remarks></remarks>
Partial Public Class PanelWebGeneralSettings

    Inherits DevExpress.XtraEditors.XtraUserControl
    ' VARIABLES -------------------------------------------

    Dim BSAdvancedSettings As BindingSource = New BindingSource
    ''' <summary>
    ''' Replaced on each GetAdvancedSettings call; both advanced BindingSources are then re-pointed
    ''' at tables of the new DataSet.
    ''' </summary>
    Dim dsAdvancedSettings As DataSet = New DataSet
    ''' <summary>
    ''' Points at table 0 of dsGeneralSettings after GetGeneralSettings runs. SaveGeneralSettings
    ''' calls EndEdit on it before checking the DataSet for changes.
    ''' </summary>
    Dim BSGeneralSettings As BindingSource = New BindingSource
    Dim dsGeneralSettings As DataSet = New DataSet
    ''' <summary>
    ''' Has no DataSet of its own; it is pointed at the "WebsiteSettings" table inside
    ''' dsAdvancedSettings.
    ''' </summary>
    Dim BSWebsiteSettings As BindingSource = New BindingSource
    Dim dsExchangeRates As DataSet = New DataSet
    Dim dsCurrencies As DataSet = New DataSet
    Dim dsWebsiteLocationLists As DataSet = New DataSet
    Dim MovingpnlArrivalDate As Boolean = False
    Dim MovingpnlDepartureDate As Boolean = False
    Dim MovingpnlBedrooms As Boolean = False
    Dim MovingpnlGuests As Boolean = False
    Dim MovingpnlLocation As Boolean = False
    Dim MovingpnlSearch As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Cursor = Cursors.WaitCursor

        ' One currency table feeds both the base-currency lookup and the gleCurrencies editor, so
        ' both offer the same list. Tables(0) expects the service to return at least one table.
        dsCurrencies = General.VS.GetAllCurrencies(General.Username, General.Password, General.UserID)
        gleBaseCurrency.Properties.DataSource = dsCurrencies.Tables(0)
        gleCurrencies.DataSource = dsCurrencies.Tables(0)

        ' The six featured-property lookups take the DataSource object that frmCylavio.PL holds at
        ' construction time. If that form later assigns a new DataSource, these lookups keep the
        ' old one.
        gleFeaturedProperty1.Properties.DataSource = frmCylavio.PL.Properties.DataSource
        gleFeaturedProperty2.Properties.DataSource = frmCylavio.PL.Properties.DataSource
        gleFeaturedProperty3.Properties.DataSource = frmCylavio.PL.Properties.DataSource
        gleFeaturedProperty4.Properties.DataSource = frmCylavio.PL.Properties.DataSource
        gleFeaturedProperty5.Properties.DataSource = frmCylavio.PL.Properties.DataSource
        gleFeaturedProperty6.Properties.DataSource = frmCylavio.PL.Properties.DataSource
        ' The SEO menu panel can be used only when the user's SEOPackage flag is True.
        pnlSEOMenus.Enabled = General.eUser.SEOPackage

        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Reloads general settings and currency conversions by replacing dsGeneralSettings. Edits not
    ''' yet saved in the previous DataSet are dropped.
    ''' </summary>
    Public Sub GetGeneralSettings()
        ' Runs before and outside the Try, so an exception from it reaches the caller instead of
        ' the message box below.
        General.pnlWebGeneralSettings.GetCustomPageNames()
        Try
            Cursor = Cursors.WaitCursor

            dsGeneralSettings = General.VS.GetWebGeneralSettings(General.Username, General.Password, General.UserID)
            ' Re-pointing the existing BindingSource keeps any bindings made against it attached
            ' to the new table.
            BSGeneralSettings.DataSource = dsGeneralSettings.Tables(0)
            BindGeneralSettings()
            ' Runs only after the settings call and binding succeed; if the service call throws,
            ' the conversions are not reloaded either.
            GetCurrencyConversions()
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            ' On failure the previously loaded DataSet stays bound, and the method returns without
            ' loading conversions.
            General.MsgBoxDX("Error getting General Settings: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' In demo mode it returns at once, so the currency and location list saves below are skipped
    ''' as well.
    ''' </summary>
    Public Sub SaveGeneralSettings()
        If General.DemoMode Then Exit Sub

        ' EndEdit pushes a pending edit from the current bound control into the row. Without it,
        ' the last field change would not yet count in HasChanges.
        BSGeneralSettings.EndEdit()
        ' When nothing has changed, no service call is made, but the conversion and location saves
        ' below still run.
        If dsGeneralSettings.HasChanges Then
            Try
                Cursor = Cursors.WaitCursor
                ' GetChanges sends only added, modified or deleted rows. An empty return string
                ' means success; any other text is treated as the error message.
                Dim retval As String = General.VS.SaveWebGeneralSettings(General.Username, General.Password, General.UserID, dsGeneralSettings.GetChanges())
                Cursor = Cursors.Default
                If retval = "" Then
                    ' Marking the rows unchanged keeps the next save from sending them again.
                    ' After an error string or exception the changes stay pending, so a later save
                    ' resends them.
                    dsGeneralSettings.AcceptChanges()

                Else
                    General.MsgBoxDX("Error saving General Settings: " & retval, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                General.MsgBoxDX("Error saving General Settings: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

        ' Both saves run whatever the outcome of the general settings save, including after an
        ' error message.
        SaveCurrenyConversions()
        SaveWebsiteLocationLists()
    End Sub

    ''' <summary>
    ''' Does nothing while the advanced settings tab is hidden, so its bindings are not created
    ''' until the page is visible.
    ''' </summary>
    Public Sub GetAdvancedSettings()
        If Not tbAdvancedSettings.PageVisible Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor
            dsAdvancedSettings = General.VS.GetWebAdvancedSettings(General.Username, General.Password, General.UserID)
            ' The tables are looked up by name; each column bound in BindAdvancedSettings must
            ' exist in the table its BindingSource points at.
            BSAdvancedSettings.DataSource = dsAdvancedSettings.Tables("AdvancedSettings")
            BSWebsiteSettings.DataSource = dsAdvancedSettings.Tables("WebsiteSettings")
            ' The template list is loaded before binding, so the template lookup already has its
            ' rows when the binding first pushes a value into it.
            GetGuestTemplates()
            BindAdvancedSettings()
            ' These helpers are called after BindAdvancedSettings, once the editors are bound to
            ' the freshly loaded rows.
            CalcContentWidth()
            SetInitialDPSizes()
            GetSearchImage()
            GetDPBGImage()
            Cursor = Cursors.Default
        Catch ex As Exception

            Cursor = Cursors.Default
            ' On failure the earlier DataSet and bindings stay in place, and the remaining helper
            ' calls are skipped.
            General.MsgBoxDX("Error getting Advanced Settings: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' The arguments 0, True and 10 are passed to the service unchanged; the returned table 0
    ''' becomes the template lookup's list.
    ''' </summary>
    Public Sub GetGuestTemplates()
        Try
            Cursor = Cursors.WaitCursor
            Dim ds As DataSet = General.VS.GetEmailTemplates(General.Username, General.Password, General.UserID, 0, True, 10)
            gleOnlineBookerOverrideGuestEmailTemplate.Properties.DataSource = ds.Tables(0)
            Cursor = Cursors.Default
        Catch ex As Exception

            Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Creates every editor binding once per panel instance; a Static local in an instance method
    ''' is kept per instance. Without the guard, a second call would add a second binding to the
    ''' same EditValue property, which WinForms rejects with an exception. Later reloads work
    ''' because they only re-point the two BindingSources.
    ''' </summary>
    Public Sub BindAdvancedSettings()
        Static eh As Boolean = True
        If eh Then
            ' Columns with the HP_ prefix come from the "AdvancedSettings" table through
            ' BSAdvancedSettings.
            txtPageWidth.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_PageWidth")
            txtLeftPaddingWidth.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_LeftPaddingWidth")
            txtLeftColumnWidth.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_LeftColWidth")
            txtRightPaddingWidth.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_RightPaddingWidth")
            radMenuLocation.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_MenuLocation")
            radDatePickerLocation.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_DatePickerLocation")
            txtHTML1.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_LeftMenuHTML1")
            txtHTML2.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_LeftMenuHTML2")
            ' From here most editors bind to the "WebsiteSettings" table through
            ' BSWebsiteSettings. The BindingSource named on each line decides which table the
            ' column must be in.
            txtHeadHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "HeadHTML")
            txtBannerHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "BannerHTML")
            txtTopPanelHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "TopPanelHTML")
            txtFooterHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "FooterHTML")
            txtGridRowHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "GridRowHTML")
            txtGridRowHTMLLongTerm.DataBindings.Add("EditValue", BSWebsiteSettings, "GridRowHTMLLongTerm")
            txtMapInfoBoxHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "MapInfoBoxHTML")
            txtCSSMenuHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "CSSMenuHTML")
            txtSearchPageHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "SearchPageHTML")
            txtGalleryBorderWidth.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryBorderWidth")
            ' Color editors bind their EditValue straight to the stored column value, with no
            ' conversion step here.
            colGalleryBorderColor.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryBorderColor")
            colGalleryImageBGColor.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryImageBGColor")
            txtGalleryHeight.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryHeight")
            txtGalleryWidth.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryWidth")

            radGalleryAnimationType.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryAnimationType")
            radGalleryNavigationDirection.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryNavigationDirection")
            txtGalleryNavBarSpacing.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryNavBarSpacing")
            radGalleryNavBarMode.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryNavBarMode")
            radGalleryNavBarPosition.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryNavBarPosition")
            radGalleryNavBarShowMode.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryNavBarShowMode")
            ckGalleryShowNavBar.DataBindings.Add("EditValue", BSWebsiteSettings, "GalleryShowNavBar")

            txtFilterDefaultMinPrice.DataBindings.Add("EditValue", BSWebsiteSettings, "FilterDefaultMinPrice")
            txtFilterDefaultMaxPrice.DataBindings.Add("EditValue", BSWebsiteSettings, "FilterDefaultMaxPrice")
            txtStaticBannerHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "StaticBannerHTML")
            ckStaticBannerHTMLOnEveryPage.DataBindings.Add("EditValue", BSWebsiteSettings, "StaticBannerHTMLOnEveryPage")
            ' The binding source switches back to BSAdvancedSettings for this run of HP_ columns
            ' before returning to BSWebsiteSettings further down.
            ckShowPoolHeatOnDatePicker.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_ShowPoolHeatOnDatePicker")
            txtHP_MenuItemHeight.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_MenuItemHeight")
            txtHP_MenuRowBGHeight.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_MenuRowBGHeight")
            ckTopMenuOnTop.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_TopMenuOnTop")
            radHP_PropertyChooserVisibility.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_PropertyChooserVisibility")
            colHP_MenuItemTextColorNormal.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_MenuItemTextColorNormal")
            colHP_MenuItemTextColorHover.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_MenuItemTextColorHover")
            colHP_MenuItemTextColorSelected.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_MenuItemTextColorSelected")
            txtHP_TopSpacerHeight.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_TopSpacerHeight")
            colHP_HeaderBGColor.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_HeaderBGColor")
            colHP_MainPageBGColor.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_MainPageBGColor")
            colHP_InnerPageBGColor.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_InnerPageBGColor")
            colHP_SelectedPropertyBarBGColor.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_SelectedPropertyBarBGColor")
            colHP_PageBorderColor.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_PageBorderColor")
            cmbPageBorderWidth.DataBindings.Add("EditValue", BSAdvancedSettings, "HP_PageBorderWidth")
            ckEnableTopLeftDatePicker.DataBindings.Add("EditValue", BSWebsiteSettings, "EnableTopLeftDatePicker")
            ' The date picker's position and size, and each of its elements below, bind to
            ' separate X, Y and Width columns. Beds, guests and location also have a Visible
            ' column.
            DatePickerXOffset.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerXOffset")
            DatePickerYOffset.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerYOffset")
            txtDPWidth.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerWidth")
            txtDPHeight.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerHeight")
            txtDPBGImage.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerImage")
            txtDPSearchImage.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerSearchImage")
            dpArrivalX.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerArrivalX")
            dpArrivalY.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerArrivalY")
            dpArrivalWidth.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerArrivalWidth")
            dpDepartureX.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerDepartureX")
            dpDepartureY.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerDepartureY")
            dpDepartureWidth.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerDepartureWidth")
            dpBedsX.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerBedsX")
            dpBedsY.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerBedsY")
            dpBedsWidth.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerBedsWidth")
            dpBedsVisible.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerBedsVisible")
            dpGuestsX.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerGuestsX")
            dpGuestsY.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerGuestsY")
            dpGuestsWidth.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerGuestsWidth")
            dpGuestsVisible.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerGuestsVisible")
            dpLocationX.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerLocationX")
            dpLocationY.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerLocationY")
            dpLocationWidth.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerLocationWidth")
            dpLocationVisible.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerLocationVisible")
            DatePickerAdvancedLocation.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerAdvancedLocation")
            dpSearchX.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerSearchX")
            dpSearchY.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerSearchY")
            dpSearchWidth.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerSearchWidth")
            dpHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "DatePickerHTML")
            radSearchGridKeyLocation.DataBindings.Add("EditValue", BSWebsiteSettings, "SearchGridKeyLocation")
            ckHideAllTopHeaders.DataBindings.Add("EditValue", BSWebsiteSettings, "HideAllTopHeaders")


            ' The stored FeaturedPropertyN values are matched against the property list the
            ' constructor gave each lookup.
            gleFeaturedProperty1.DataBindings.Add("EditValue", BSWebsiteSettings, "FeaturedProperty1")
            gleFeaturedProperty2.DataBindings.Add("EditValue", BSWebsiteSettings, "FeaturedProperty2")
            gleFeaturedProperty3.DataBindings.Add("EditValue", BSWebsiteSettings, "FeaturedProperty3")
            gleFeaturedProperty4.DataBindings.Add("EditValue", BSWebsiteSettings, "FeaturedProperty4")
            gleFeaturedProperty5.DataBindings.Add("EditValue", BSWebsiteSettings, "FeaturedProperty5")
            gleFeaturedProperty6.DataBindings.Add("EditValue", BSWebsiteSettings, "FeaturedProperty6")
            txtFeaturedPropertyHTML.DataBindings.Add("EditValue", BSWebsiteSettings, "FeaturedPropertyHTML")

            ckOnlineBookerOverrideGuestEmail.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerOverrideGuestEmail")
            ' The stored template value is matched against the list loaded by GetGuestTemplates,
            ' which GetAdvancedSettings runs before this method.
            gleOnlineBookerOverrideGuestEmailTemplate.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerOverrideGuestEmailTemplate")
            ckOnlineBookerOverridePaymentText.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerOverridePaymentText")
            txtOnlineBookerOverridePaymentTextGuestBooking.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerOverridePaymentTextGuestBooking")

            ' The logon flag, user name and password are plain bound columns of the website
            ' settings row, saved with the rest of that table.
            ckRequireLogonToWebsite.DataBindings.Add("EditValue", BSWebsiteSettings, "RequireLogonToWebsite")
            txtWebsiteUsername.DataBindings.Add("EditValue", BSWebsiteSettings, "WebsiteUsername")
            txtWebsitePassword.DataBindings.Add("EditValue", BSWebsiteSettings, "WebsitePassword")
            txtPaypalEmailAddress.DataBindings.Add("EditValue", BSWebsiteSettings, "PaypalEmailAddress")
            ckOnlineBookerPayByCheck.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerPayByCheck")
            txtOnlineBookerPayByCheckConfirmationText.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerPayByCheckConfirmationText")
            txtOnlineBookerPayByCCPercent.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerPayByCCPercent")
            txtOnlineBookerRequirementsUserText.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerRequirementsUserText")
            ckOnlineBookerShowCouponCode.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerShowCouponCode")
            txtOnlineBookerPayByCardText.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerPayByCardText")
            txtOnlineBookerPayByCheckText.DataBindings.Add("EditValue", BSWebsiteSettings, "OnlineBookerPayByCheckText")
            ' The flag is cleared only after the last binding is added, so later calls skip the
            ' whole block.
            eh = False
        End If


    End Sub

End Class
