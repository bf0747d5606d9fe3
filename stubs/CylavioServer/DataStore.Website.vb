' Stands in for 001's web service: the tables of the Web Site and Marketing job area's settings (general web settings, third-party sites, themes, domains, descriptions, images, display and media player).

Partial Public Class DataStore

    ''' <summary>
    ''' What the website operations read beyond the columns above: a description set's title, bullet
    ''' points and page tags; a property's photos and its web display options, HomeAway link and place
    ''' in the website's property list; the files uploaded (photos in their three sizes, library
    ''' images, banners, booking forms, invoice scans); each account's image library, domain names,
    ''' website search locations, default currency conversion and HomeAway sync; each company's one
    ''' row of general, advanced, website, theme and embed-code settings; and the shared lists of
    ''' media players, themes and languages.
    ''' </summary>
    Private Sub CreateWebsiteAreaTables()
        Dim T As DataTable

        T = Define("DescriptionSets")
        For Each Name As String In {"Headline", "ConfigXMLTitleText", "ConfigXMLBullet1", "ConfigXMLBullet2", "ConfigXMLBullet3", "ConfigXMLBullet4",
                                    "ConfigXMLBullet5", "SearchGridOverview", "PageTitle", "MetaDescription", "MetaKeywords"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "ShowContactForm", GetType(Boolean), False)

        T = Define("Properties")
        For Each Name As String In {"HP_ShowAvailability", "HP_ShowRates", "HP_ShowQuoter", "HP_ShowLocation", "HP_BookingForm", "AllowReviews",
                                    "HomeAwaySync", "DescriptionTemplate"}
            Column(T, Name, GetType(Boolean), False)
        Next
        Column(T, "HP_CalendarRows", GetType(Integer), 1)
        Column(T, "HP_CalendarColumns", GetType(Integer), 3)
        Column(T, "HP_RatesNotes", GetType(String), "")
        Column(T, "HomeAwayPropertyID", GetType(String), "")
        For Each Name As String In {"HomeAwayRateSetID", "HomeAwayDescriptionSetID", "WebSortOrder"}
            Column(T, Name, GetType(Integer), 0)
        Next

        ' 0: the website lists the properties in the company's order, 1: by availability.
        T = Define("Users")
        Column(T, "WebSortType", GetType(Integer), 0)
        Column(T, "HomeAwayEnabled", GetType(Boolean), False)

        ' A property's photos; FileName names the three sizes uploaded.
        T = Define("PropertyImages")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "FileName", GetType(String), "")
        Column(T, "Description", GetType(String), "")
        Column(T, "SortOrder", GetType(Integer), 0)
        Column(T, "DateUploaded", GetType(Date))

        ' An account's own images for its web pages.
        T = Define("ImageLibrary")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "FileName", GetType(String), "")
        Column(T, "Description", GetType(String), "")
        Column(T, "SortOrder", GetType(Integer), 0)

        ' Every file uploaded, as its ImageType names it (0-2: a property photo large, thumbnail,
        ' small; 5: a JPG banner; 6: a booking form; 7, 8: a library image and its thumbnail; others:
        ' scans of invoices and bills).
        T = Define("UploadedFiles")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer), 0)
        Column(T, "ImageType", GetType(Integer), 0)
        Column(T, "FileName", GetType(String), "")
        Column(T, "Content", GetType(Byte()))
        Column(T, "TopBanner", GetType(Boolean), False)
        Column(T, "InvoiceRowID", GetType(Integer), 0)
        Column(T, "BookingID", GetType(Integer), 0)
        Column(T, "Comments", GetType(String), "")
        Column(T, "DateUploaded", GetType(Date))

        T = Define("DomainNames")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "DomainName", GetType(String), "")
        Column(T, "DefaultDomain", GetType(Boolean), False)

        T = Define("WebsiteLocations")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "LocationName", GetType(String), "")
        For Each Name As String In {"CountryID", "StateID", "CityID", "CommunityID"}
            Column(T, Name, GetType(Integer), 0)
        Next
        Column(T, "LocationDescription", GetType(String), "")
        Column(T, "LocationSummary", GetType(String), "")

        T = Define("CurrencyConversions")
        Column(T, "UserDefault", GetType(Boolean), False)

        T = Define("WebGeneralSettings")
        Column(T, "MCUserID", GetType(Integer))
        SettingColumns(T, "BaseCurrency:USD HP_NumProperties:Int32 Email_MailingListSignup EnquiriesEmail " &
                          "HP_HomePage_ButtonLabel:Home HP_ShowProperties_ButtonLabel:Properties HP_Overview_ButtonLabel:Overview " &
                          "HP_Details_ButtonLabel:Details HP_Gallery_ButtonLabel:Gallery HP_Rates_ButtonLabel:Rates " &
                          "HP_Availability_ButtonLabel:Availability HP_QuoteBook_ButtonLabel:Quote/Book HP_Contact_ButtonLabel:Contact " &
                          "HP_OurServices_ButtonLabel:About HP_Testimonials_ButtonLabel:Testimonials HP_Blog_ButtonLabel:Blog " &
                          "HP_SiteMap_ButtonLabel:Sitemap HP_CustomMenu1_Label HP_CustomMenu1_Link HP_CustomMenu2_Label HP_CustomMenu2_Link " &
                          "HP_CustomMenu3_Label HP_CustomMenu3_Link HP_CustomMenu1_OpenInNewWindow:Boolean HP_CustomMenu2_OpenInNewWindow:Boolean " &
                          "HP_CustomMenu3_OpenInNewWindow:Boolean HP_ShowCurrencyDropdown:Boolean HP_ShowAboutUsMenu:Boolean HP_ShowBlogMenu:Boolean " &
                          "HP_ShowCustomMenu1:Boolean HP_ShowCustomMenu2:Boolean HP_ShowCustomMenu3:Boolean HP_ShowDetailsMenu:Boolean " &
                          "HP_ShowGalleryMenu:Boolean HP_ShowGrid:Boolean HP_ShowOverviewMenu:Boolean HP_ShowPropertiesMenu:Boolean " &
                          "HP_ShowSearchBarOnEveryPage:Boolean HP_ShowSelectedPropertyOnEveryPage:Boolean HP_ShowSiteMapMenu:Boolean " &
                          "HP_ShowTestimonialsMenu:Boolean")

        T = Define("WebAdvancedSettings")
        Column(T, "MCUserID", GetType(Integer))
        SettingColumns(T, "HP_PageWidth:1200 HP_LeftPaddingWidth:20 HP_LeftColWidth:250 HP_RightPaddingWidth:20 HP_TopSpacerHeight:0 " &
                          "HP_MenuItemHeight:30 HP_MenuRowBGHeight:30 HP_PageBorderWidth:0 HP_HeaderBGColor HP_InnerPageBGColor HP_MainPageBGColor " &
                          "HP_MenuItemTextColorHover HP_MenuItemTextColorNormal HP_MenuItemTextColorSelected HP_PageBorderColor " &
                          "HP_SelectedPropertyBarBGColor HP_LeftMenuHTML1 HP_LeftMenuHTML2 HP_MenuLocation:Int32 HP_DatePickerLocation:Int32 " &
                          "HP_PropertyChooserVisibility:Int32 HP_ShowPoolHeatOnDatePicker:Boolean HP_TopMenuOnTop:Boolean")

        T = Define("WebsiteSettings")
        Column(T, "MCUserID", GetType(Integer))
        SettingColumns(T, "BannerHTML CSSMenuHTML DatePickerHTML DatePickerImage DatePickerSearchImage FeaturedPropertyHTML FilterDefaultMaxPrice " &
                          "FilterDefaultMinPrice FooterHTML GalleryBorderColor GalleryBorderWidth GalleryHeight GalleryImageBGColor " &
                          "GalleryNavBarSpacing GalleryWidth GridRowHTML GridRowHTMLLongTerm HeadHTML MapInfoBoxHTML " &
                          "OnlineBookerOverridePaymentTextGuestBooking OnlineBookerPayByCCPercent OnlineBookerPayByCardText " &
                          "OnlineBookerPayByCheckConfirmationText OnlineBookerPayByCheckText OnlineBookerRequirementsUserText PaypalEmailAddress " &
                          "SearchPageHTML StaticBannerHTML TopPanelHTML WebsitePassword WebsiteUsername " &
                          "DatePickerArrivalWidth:Int32 DatePickerArrivalX:Int32 DatePickerArrivalY:Int32 DatePickerBedsWidth:Int32 " &
                          "DatePickerBedsX:Int32 DatePickerBedsY:Int32 DatePickerDepartureWidth:Int32 DatePickerDepartureX:Int32 " &
                          "DatePickerDepartureY:Int32 DatePickerGuestsWidth:Int32 DatePickerGuestsX:Int32 DatePickerGuestsY:Int32 " &
                          "DatePickerHeight:Int32 DatePickerLocationWidth:Int32 DatePickerLocationX:Int32 DatePickerLocationY:Int32 " &
                          "DatePickerSearchWidth:Int32 DatePickerSearchX:Int32 DatePickerSearchY:Int32 DatePickerWidth:Int32 " &
                          "DatePickerXOffset:Int32 DatePickerYOffset:Int32 FeaturedProperty1:Int32 FeaturedProperty2:Int32 FeaturedProperty3:Int32 " &
                          "FeaturedProperty4:Int32 FeaturedProperty5:Int32 FeaturedProperty6:Int32 GalleryAnimationType:Int32 GalleryNavBarMode:Int32 " &
                          "GalleryNavBarPosition:Int32 GalleryNavBarShowMode:Int32 GalleryNavigationDirection:Int32 " &
                          "OnlineBookerOverrideGuestEmailTemplate:Int32 SearchGridKeyLocation:Int32 " &
                          "DatePickerAdvancedLocation:Boolean DatePickerBedsVisible:Boolean DatePickerGuestsVisible:Boolean " &
                          "DatePickerLocationVisible:Boolean EnableTopLeftDatePicker:Boolean GalleryShowNavBar:Boolean HideAllTopHeaders:Boolean " &
                          "OnlineBookerOverrideGuestEmail:Boolean OnlineBookerOverridePaymentText:Boolean OnlineBookerPayByCheck:Boolean " &
                          "OnlineBookerShowCouponCode:Boolean RequireLogonToWebsite:Boolean StaticBannerHTMLOnEveryPage:Boolean")

        ' HP_TopBanner and HP_FooterBanner: a banner of WebsiteThemes, or 4 for the company's own
        ' uploaded JPG; HP_PageTheme: a page theme; HP_Language: a LanguageID.
        T = Define("WebThemeSettings")
        Column(T, "MCUserID", GetType(Integer))
        SettingColumns(T, "HP_TopBanner:Int32 HP_PageTheme:Int32 HP_FooterBanner:Int32 HP_TopBannerText1 HP_TopBannerText2 HP_WebLinks " &
                          "HP_OverlayBanner:Boolean HP_Language:Int32")

        T = Define("EmbedCodes")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "EmbedAvailabilityHTML", GetType(String), "")

        ' The shared lists: media players, banners (ThemeType 1) and page themes (2), languages.
        T = Define("MediaPlayers")
        Column(T, "ID", GetType(Integer))
        Column(T, "Description", GetType(String), "")
        If T.Rows.Count = 0 Then
            For Each Name As String In {"Standard player", "Slideshow player", "Brochure player"}
                T.Rows.Add(T.Rows.Count + 1, Name)
            Next
        End If
        T = Define("WebsiteThemes")
        Column(T, "ID", GetType(Integer))
        Column(T, "ThemeType", GetType(Integer), 1)
        Column(T, "DisplayName", GetType(String), "")
        If T.Rows.Count = 0 Then
            For Each Banner As Object() In {New Object() {0, "Beach"}, New Object() {1, "Palms"}, New Object() {2, "Mountains"}, New Object() {4, "Your own banner (uploaded JPG)"}}
                T.Rows.Add(Banner(0), 1, Banner(1))
            Next
            For Each Name As String In {"Classic", "Modern", "Dark"}
                T.Rows.Add(T.Rows.Count - 3, 2, Name)
            Next
        End If
        T = Define("WebsiteLanguages")
        Column(T, "LanguageID", GetType(Integer))
        Column(T, "LanguageName", GetType(String), "")
        If T.Rows.Count = 0 Then
            For Each Name As String In {"English", "Español", "Français", "Deutsch", "Português"}
                T.Rows.Add(T.Rows.Count + 1, Name)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The full address of the website of an account, or of its management company for a managed
    ''' owner: "http://" and its default domain; "" when it has none.
    ''' </summary>
    Public Function SiteOf(ByVal User As DataRow) As String
        Dim Domain As String = CStr(ManagingAccount(User)("DomainName"))
        Return If(Domain = "", "", "http://" & Domain)
    End Function

    ''' <summary>
    ''' Adds a settings row's columns named in Spec (separated by spaces): "Name:Int32" and
    ''' "Name:Boolean" default to 0 and False, "Name:Text" is a string defaulting to Text, a number
    ''' Text an Int32 defaulting to it, and a bare name a string defaulting to "".
    ''' </summary>
    Private Sub SettingColumns(ByVal T As DataTable, ByVal Spec As String)
        For Each Item As String In Spec.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim Parts() As String = Item.Split(New Char() {":"c}, 2)
            Dim Value As String = If(Parts.Length > 1, Parts(1), "")
            Dim Number As Integer
            If Value = "Int32" Then
                Column(T, Parts(0), GetType(Integer), 0)
            ElseIf Value = "Boolean" Then
                Column(T, Parts(0), GetType(Boolean), False)
            ElseIf Integer.TryParse(Value, Number) Then
                Column(T, Parts(0), GetType(Integer), Number)
            Else
                Column(T, Parts(0), GetType(String), Value)
            End If
        Next
    End Sub

End Class
