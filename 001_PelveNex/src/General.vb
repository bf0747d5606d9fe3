' Holds application-wide state and helpers for the property-manager client: flags, folders and
' service addresses, web-service proxies, references to every panel, and helpers for encryption,
' currency conversion, date overlap, file transfer, version checking, backup and writing amounts
' in words. Panels are created lazily by the Create methods. Each one either tests its field for
' Nothing or keeps a Static loaded flag, then builds the panel and hands it to
' frmCylavio.AddPanel. The bulk loaders share frmCylavio's progress bar and status caption through
' ResetProgressBar, UpdateProgressBar and Status, and keep ApplicationLoading True while they
' work. Service calls read the global Username, Password, UserID, OwnerUserID and PropertyID at
' call time, and the module's constructor installs the certificate check on first use of any
' member.
Imports System.IO
Imports DevExpress.XtraBars
Imports System.Security.Cryptography
Imports System.Net
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSplashScreen
Imports System.Drawing.Imaging
Imports DevExpress.XtraPivotGrid
Imports System.Data.SqlClient

Module General

    ''' <summary>
    ''' Opens the form's default instance as a modal dialog, so the caller is blocked until the user
    ''' closes it.
    ''' </summary>
    Public Sub ShowRentalExchangeMessage()
        frmRentalExchangeMessage.ShowDialog()
    End Sub

#Region "Global Vars"

    ''' <summary>
    ''' Version number
    ''' </summary>
    ''' <remarks></remarks>
    Public Const VersionNumber As Decimal = 2014.018D


    ''' <summary>
    ''' CheckOnline reads this flag to choose which installer address to open when a newer version
    ''' is required.
    ''' </summary>
    Public Cylavio2020 As Boolean = False
    Public CylavioStaff As Boolean = False

    Public AdvancedWebMode As Boolean = False

    ''' <summary>
    ''' Passed as the last argument to every exchange-rate Convert call made by GetExchangeRate.
    ''' </summary>
    Public Const MondorKey As String = "YOUR_EXCHANGE_RATE_API_KEY"

    ''' <summary>
    ''' True only while the web, property-details and MC bulk loaders are building their panels;
    ''' each of them clears it again once its last panel has been added.
    ''' </summary>
    Public ApplicationLoading As Boolean = False
    Public ImagesPopUpOpen As Boolean = False

    ''' <summary>
    ''' MyDocumentsFolder ends in a backslash, which ReportsFolder relies on when it appends
    ''' "Reports\". ApplicationFolder and ApplicationDataFolder use forward slashes, which Windows
    ''' path APIs also accept.
    ''' </summary>
    Public MyDocumentsFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\Cylavio Property Manager\"
    Public ReportsFolder As String = MyDocumentsFolder & "Reports\"
    Public TemplatesFolder As String = Application.StartupPath & "\Templates\"
    Public SupportFilesFolder As String = Application.StartupPath & "\Support Files\"
    Public ApplicationFolder As String = Application.StartupPath & "/"
    ''' <summary>
    ''' DataBackup writes Backup.xml directly under this folder.
    ''' </summary>
    Public ApplicationDataFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "/Cylavio/"
    Public CommonFilesFolder As String = "http://www.rentalsoftware.example/data/commonfiles/"
    Public RootPath As String = "http://www.rentalsoftware.example/data/properties/"
    ''' <summary>
    ''' InfoScreen appends a page name to this base address before it navigates the hints browser.
    ''' </summary>
    Public InfoScreensPath As String = "http://www.rentalsoftware.example/webapp/info-screensApp/"
    Public ImageRootURL As String = "http://www.rentalsoftware.example/data/properties/"

    ''' <summary>
    ''' Used in voyager mode to allow the owner to proceed to the detais screen and then edit it!
    ''' </summary>
    ''' <remarks></remarks>
    Public AllowOwnerToEditDetails As Boolean = False

    Public LiveBrochurePreviewURL As String
    Public WebsitePreviewURL As String

    ''' <summary>
    ''' Are we running in demo mode? Purely for demo purposes to give limit access at a training session.
    ''' </summary>
    ''' <remarks></remarks>
    Public DemoMode As Boolean = False

    Public AllowCardUpdate As Boolean


#Region "Web Service Classes"
    ''' <summary>
    ''' The three proxies are created when the module is first touched and are shared by every
    ''' caller. VS serves settings, currencies and uploads, Cylavio serves the backup calls, and
    ''' eUser supplies the edition and access-control details that TitleBar shows.
    ''' </summary>
    Public VS As New CylavioWS.Cylavio
    Public Cylavio As New CylavioS.CylavioS
    Public eUser As New CylavioS.SecureUsers
    ''' <summary>
    ''' CheckOnline fills this from the settings table when that value can be read; otherwise it
    ''' keeps its previous value, which is Nothing at start.
    ''' </summary>
    Public ExchangeRate As String

#End Region

    Public CurrentZipCode As String
    Public SalesTaxLabel As String = ""
    Public TouristTaxLabel As String = ""
    Public OtherTaxLabel As String = ""

    Public dsImageList As DataSet

#End Region

#Region "SHow Balance Dnue Reminders"
    ''' <summary>
    ''' Unlike the panel fields further down, this form and PnlAccount are constructed eagerly
    ''' during module initialisation.
    ''' </summary>
    Public FormImages As New frmPopupThumbnails
#End Region

#Region "Stand Alone Panels"

    Public PnlAccount As New PanelAccount

#End Region

#Region "Controls"

    ''' <summary>
    ''' Panel references start as Nothing. Each Create method tests its field before building the
    ''' panel and registering it, so calling a creator twice reuses the first instance.
    ''' </summary>
    Public pnlAccessControl As panelAccessControl
    Public pnlUserChangeTracking As panelUserChangeTracking
    Public pnlIPRestrictions As panelIPRestrictions
    Public pnlCreditCardDetails As panelCreditCardDetails
    Public pnlAnnouncements As PanelWebBrowser

    Public pnlPropertyMap As PanelPropertyMap
    ''' <summary>
    ''' Detail tab items, no hidden
    ''' </summary>
    ''' <remarks></remarks>
    Public pnlWorksOrder As PanelWorksOrders
    Public pnlInventory As PanelInventories
    Public grpPropertyLocation As PropertyAddress
    Public grpPropertyDetails As PanelPropertyDetails
    Public grpCommunityDescription As panelPropertyCommunityDescription
    Public pnlText As PanelDescriptions
    Public grpFrontScreen As PropertyBullets
    Public pnlStills As PanelImages
    Public pnl360Tour As Panel360
    Public pnlPropertyDisplayOptions As PanelPropertyDisplayOptions
    Public pnlMediaPlayerSettings As MediaPlayerSettings
    ''' <summary>
    ''' pnlOwnerEscrow and pnlMCEscrow are separate PanelOwnerAccount instances, created by
    ''' CreatePropertyDetailsControls and CreateMCControls respectively. The works-order and
    ''' inventory panels are split the same way.
    ''' </summary>
    Public pnlOwnerEscrow As PanelOwnerAccount
    Public PnlEmbedHTML As Panel3rdPartyWebsites
    Public grpOverview As PanelOverview

    Public pnlWebDomain As PanelWebDomain
    Public pnlWebThemes As PanelWebThemes

    Public pnlHomePageTopParagraph As panelHomePageTopParagraph
    Public pnlHomePageBottomParagraph As panelHomePageBottomParagraph
    Public pnlAboutUs As panelAboutUs
    Public pnlContactForm As panelContactForm


    Public pnlWebSearchEngines As PanelWebSearchEngines
    Public pnlWebGeneralSettings As PanelWebGeneralSettings
    Public pnlWebImageLibrary As PanelWebImageLibrary

    Public pnlGoogle As PanelGoogle
    Public pnlViewWebEnquiries As PanelViewWebEnquiries
    Public pnlTestimonials As PanelWebTestimonials
    Public pnlEditWebpages As PanelCustomWebPages


#Region "MC Panels"

    Public pnlWebPropertySortOrderMC As panelWebPropertySortOrderMC
    Public pnlContacts As panelContacts
    Public pnlMCBookingsSchedule As PanelBookingsSchedule
    Public pnlMCCC As PanelCreditCardProcessing
    Public pnlMCSettings As PanelGeneralSettings
    Public pnlMCEscrow As PanelOwnerAccount
    Public pnlEscrowRecurring As panelRecurringCharges
    Public pnlCleansEscrow As panelCleansEscrow
    Public pnlMCPropertyDetails As panelMCSpecificPropertyDetails

    Public pnlSalesTaxReports As panelSalesTouristTaxReports

    Public pnlMCManageUsers As panelManageOwners
    Public pnlMCWorksOrder As PanelWorksOrders
    Public pnlCleaningSchedule As PanelCleaningSchedule
    Public pnlMCInventory As PanelInventories
    Public pnlShowAllBookings As panelBookingsList

    Public pnlDashboard As panelDashBoard
    Public pnlInvoices As PanelBillPaymentsAndAssets
    Public pnlCustomReports As PanelCustomReports

    Public pnlMCRateSettings As panelMCRateSettings

    Public pnlTemplates As panelNewsLettersTemplates
    Public pnlAccountingModule As PanelAccountingModule

    Public pnlBookingAgents As panelSuperSites
    Public pnlGetBookings As panelCRS
    Public pnlBalanceDueReminders As panelNotificationsAndReminders
#End Region

    Public wbHelp As PanelWebBrowser


    Public grpRates As RatesPanel
    Public pnlQuoter As QuotePanel
    Public pnlSavedQuotes As PanelSavedQuotes
    ''' <summary>
    ''' Declared WithEvents, so CurrencyCodeChanged is wired to CurrencySymbolChanged on whichever
    ''' panel is assigned here; CreateQuoteSettings does that assignment.
    ''' </summary>
    Public WithEvents pnlQuoteSettings As PanelQuoteSettings
    Public pnlQuoteAdditions As panelQuoteAdditions

    Public pnlBookings As PanelBookings

#End Region

#Region "Main Datasets"

    ''' <summary>
    ''' dsPropertyList starts as Nothing, while the other two data sets are created empty at module
    ''' start.
    ''' </summary>
    Public dsPropertyList As DataSet
    Public dsProperty As New DataSet
    Public dsEscrowAccount As New DataSet

#End Region

#Region "Stand Alone Objects"
    ''' <summary>
    ''' Datasource for the user details in the registration wizard account creation
    ''' </summary>
    ''' <remarks></remarks>
    Public BSUserDetails As New BindingSource

#End Region

#Region "Variables"

    Public CurrencySymbol As String
    Public CurrencyName As String
    ''' <summary>
    ''' Set True only when CheckOnline reaches the settings service and finds no newer version.
    ''' </summary>
    Public Online As Boolean = False
    Public LoggedOn As Boolean = False
    ''' <summary>
    ''' Username and Password are sent with every upload and backup request in this module.
    ''' </summary>
    Public Username As String = ""
    Public Password As String = ""
    Public UpdatingOwnerPropertyLists As Boolean = True

    Public UserID As Integer = 0
    Public PropertyID As Integer = 0


    ''' <summary>
    ''' If we are loggedin as a user, but use the owner filter then ownerUserID will be set
    ''' </summary>
    ''' <remarks></remarks>
    Public OwnerUserID As Integer = 0
    ''' <summary>
    ''' IsBookingsOnly reads this flag and warns the user when it is set.
    ''' </summary>
    Public BookingsOnly As Boolean = False

#Region "Get Property List Variables"

    Public gPropertyName As String = ""
    Public gRentalHome As Boolean = True
    Public gArea As Integer = 0
    Public gBedrooms As Integer = 0
    Public gBathrooms As Decimal = 0
    Public gPrice As Integer = 0
    Public gUserID As Integer = 0
    Public gSleeps As Integer = 0

#End Region

    Public SortingDescriptions As Boolean = False ' flag to indicate to the text change routine that if the text changed is because of a sort order operation, and not an actual manual text change.

    Public LoadingDescriptions As Boolean = False ' flag to indicate to the text change routine that if the descriptions are loading, not on a text change.

    Public LoggingOn As Boolean = False
    Public LoadingProperty As Boolean = False

    ''' <summary>
    ''' SetIsDirtyAll sets both sort flags together.
    ''' </summary>
    Public IsImageSortDirty As Boolean = False
    Public IsDescriptionSortDirty As Boolean = False
    ''' <summary>
    ''' Besides capping images, MaxImages is the divisor GroupToWords uses to split off the hundreds
    ''' digit, so changing it changes the number-to-words output.
    ''' </summary>
    Public Const MaxImages As Integer = 100

    Public HasVideo As Boolean = False

#End Region

    Public ProcessingBatchOwnerAccountEmails As Boolean = False

#Region "Encryption"
    ''' <summary>
    ''' A single TripleDES provider and MD5 hasher are shared by Encrypt and Decrypt. Each call
    ''' overwrites Key and Mode before creating its transform, so neither call depends on settings
    ''' left by the previous one.
    ''' </summary>
    Private cryptDES3 As New TripleDESCryptoServiceProvider
    Private cryptMD5Hash As New MD5CryptoServiceProvider


#End Region

#Region "Create / load controls required"

    ''' <summary>
    ''' Runs once, before the first use of any member of this module. It routes server-certificate
    ''' checks for ServicePointManager-based HTTPS connections in the process through
    ''' CertificateValidationCallBack.
    ''' </summary>
    Sub New()
        System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf CertificateValidationCallBack
    End Sub

    Public Function CertificateValidationCallBack(ByVal sender As Object, ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        ' Accepts a certificate only when the platform reported no policy error at all. A name
        ' mismatch or an untrusted chain makes this return False, and the connection fails.
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

    Public Sub ShowTotalBookingSummary(ByVal BookingID As Integer)
        ' The dialog is modal, so Dispose runs only after the user closes it. An exception,
        ' including one raised while the form loads, is shown as a message and does not propagate.
        Try
            Dim F As New frmTotalBookingSummary
            F.BookingID = BookingID
            F.ShowDialog()
            F.Dispose()

        Catch ex As Exception
            General.MsgBoxDX("Error showing Total Booking Summary: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Phone related methods"
    Public Function GetExchangeRate(ByVal FromCurrency As String, ByVal ToCurrency As String, Optional ByVal Amount As Decimal = 1) As Decimal
        ' Identical codes skip the web service and return Amount unchanged; for example, ("USD",
        ' "USD", 250) gives 250 with no network call.
        If FromCurrency = ToCurrency Then
            Return Amount
        End If
        Dim RatesClient As New CylavioExchangeRate.ratesSoapClient
        Try
            Dim MoneyNonRounded As Decimal = RatesClient.Convert(FromCurrency, ToCurrency, Amount, MondorKey)

            ' Rounds to three decimals using Math.Round's default half-to-even rule: 1.23456
            ' becomes 1.235, and 0.8125 becomes 0.812.
            Dim Money As Decimal = Math.Round(MoneyNonRounded, 3)
            Return Money
        Catch ex As Exception
            Throw New Exception("Error getting live exchange rate: " & ex.Message)
        Finally
            ' A faulted WCF channel throws if Close is called on it, so Abort is used in that
            ' state and a normal Close otherwise.
            If RatesClient.State = System.ServiceModel.CommunicationState.Faulted Then
                RatesClient.Abort()
            Else
                RatesClient.Close()
            End If
        End Try
    End Function

    Public Function FormatTwilioPhoneNumberToFriendly(ByVal TwilioNumber As String) As String
        ' Removes every "+1" in the string, then splits the rest 3-3-4 using Left, Mid and Right.
        ' For example, "+15551234567" becomes "5551234567" and then "555 123 4567". These
        ' functions tolerate short strings, so shorter input returns fragments instead of
        ' throwing.
        TwilioNumber = TwilioNumber.Replace("+1", "")
        Return Left(TwilioNumber, 3) & " " & Mid(TwilioNumber, 4, 3) & " " & Right(TwilioNumber, 4)
    End Function

#End Region
    Public Function ConvertDateKindToUnspecified(ByVal Dte As Date) As Date
        ' Keeps the calendar date exactly as stored in Dte, with no time-zone conversion, and
        ' drops the time. For example, 5 June 14:30 UTC becomes 5 June 00:00 with kind
        ' Unspecified.
        Return New Date(Dte.Date.Year, Dte.Date.Month, Dte.Date.Day, 0, 0, 0, DateTimeKind.Unspecified)
    End Function

    Public Sub CreateWebEditorControls()
        General.Status("Loading Web Module")
        ' The Static flag survives between calls, so the nine panels are built only on the first
        ' call; later calls only post the two status messages.
        Static WebEditorControlsLoaded As Boolean = False
        If Not WebEditorControlsLoaded Then
            ApplicationLoading = True
            frmCylavio.Cursor = Cursors.WaitCursor
            ' ResetProgressBar sets the range to 10 and zeroes the position. Each
            ' UpdateProgressBar below advances one step before its panel is constructed.
            ResetProgressBar(10)

            General.Status("Loading Web Module: Domain")
            UpdateProgressBar()
            pnlWebDomain = New PanelWebDomain
            frmCylavio.AddPanel(pnlWebDomain)

            General.Status("Loading Web Module: Image Library")
            UpdateProgressBar()
            pnlWebImageLibrary = New PanelWebImageLibrary
            frmCylavio.AddPanel(pnlWebImageLibrary)

            General.Status("Loading Web Module: Analytics")
            UpdateProgressBar()
            pnlGoogle = New PanelGoogle
            frmCylavio.AddPanel(pnlGoogle)

            General.Status("Loading Web Module: Web Enquiries")
            UpdateProgressBar()
            pnlViewWebEnquiries = New PanelViewWebEnquiries
            frmCylavio.AddPanel(pnlViewWebEnquiries)

            General.Status("Loading Web Module: Front Screen")
            UpdateProgressBar()
            grpFrontScreen = New PropertyBullets
            frmCylavio.AddPanel(grpFrontScreen)

            General.Status("Loading Web Module: Property Images")
            UpdateProgressBar()
            pnlStills = New PanelImages
            frmCylavio.AddPanel(pnlStills)

            General.Status("Loading Web Module: 360 Tour")
            UpdateProgressBar()
            pnl360Tour = New Panel360
            frmCylavio.AddPanel(pnl360Tour)

            General.Status("Loading Web Module: Media Player Settings")
            UpdateProgressBar()
            pnlMediaPlayerSettings = New MediaPlayerSettings
            frmCylavio.AddPanel(pnlMediaPlayerSettings)

            General.Status("Loading Web Module: Embed HTML Code")
            UpdateProgressBar()
            PnlEmbedHTML = New Panel3rdPartyWebsites
            frmCylavio.AddPanel(PnlEmbedHTML)

            ' The flag, cursor and ApplicationLoading are reset only after every panel has been
            ' added. An exception from a panel constructor propagates to the caller with the flag
            ' still False.
            WebEditorControlsLoaded = True
            frmCylavio.Cursor = Cursors.Default
            ApplicationLoading = False
        End If
        General.Status("Finished loading Website module")
    End Sub

    Public Sub CreateBalanceDueRemindersControl()
        ' Follows the same lazy pattern as the other single-panel creators below: build once,
        ' register with frmCylavio.AddPanel, and do nothing on later calls.
        If pnlBalanceDueReminders Is Nothing Then
            pnlBalanceDueReminders = New panelNotificationsAndReminders
            frmCylavio.AddPanel(pnlBalanceDueReminders)
        End If
    End Sub

    Public Sub CreatePropertyMapControl()
        If pnlPropertyMap Is Nothing Then
            pnlPropertyMap = New PanelPropertyMap
            frmCylavio.AddPanel(pnlPropertyMap)
        End If
    End Sub

    Public Sub CreateSEOSettings()
        If pnlWebSearchEngines Is Nothing Then
            pnlWebSearchEngines = New PanelWebSearchEngines
            frmCylavio.AddPanel(pnlWebSearchEngines)
        End If
    End Sub

    Public Sub CreateWebGeneralSettings()
        If pnlWebGeneralSettings Is Nothing Then
            pnlWebGeneralSettings = New PanelWebGeneralSettings
            frmCylavio.AddPanel(pnlWebGeneralSettings)
        End If
    End Sub

    Public Sub CreatePropertyDisplayOptions()
        If pnlPropertyDisplayOptions Is Nothing Then
            pnlPropertyDisplayOptions = New PanelPropertyDisplayOptions
            frmCylavio.AddPanel(pnlPropertyDisplayOptions)
        End If
    End Sub

    Public Sub CreateCustomWebPages()
        If pnlEditWebpages Is Nothing Then
            pnlEditWebpages = New PanelCustomWebPages
            frmCylavio.AddPanel(pnlEditWebpages)
        End If
    End Sub

    Public Sub CreateCommunity()
        If grpCommunityDescription Is Nothing Then
            grpCommunityDescription = New panelPropertyCommunityDescription
            frmCylavio.AddPanel(grpCommunityDescription)
        End If
    End Sub

    Public Sub CreateDescriptions()
        If pnlText Is Nothing Then
            pnlText = New PanelDescriptions
            frmCylavio.AddPanel(pnlText)
        End If
    End Sub

    Public Sub CreateTestimonials()
        If pnlTestimonials Is Nothing Then
            pnlTestimonials = New PanelWebTestimonials
            frmCylavio.AddPanel(pnlTestimonials)
        End If
    End Sub

    Public Sub CreateContactForm()
        If pnlContactForm Is Nothing Then
            pnlContactForm = New panelContactForm
            frmCylavio.AddPanel(pnlContactForm)
        End If
    End Sub
    Public Sub CreateAboutUs()
        If pnlAboutUs Is Nothing Then
            pnlAboutUs = New panelAboutUs
            frmCylavio.AddPanel(pnlAboutUs)
        End If
    End Sub

    Public Sub CreateWebThemes()
        If pnlWebThemes Is Nothing Then
            pnlWebThemes = New PanelWebThemes
            frmCylavio.AddPanel(pnlWebThemes)
        End If
    End Sub

    Public Sub CreateHomePageTopParagraph()
        If pnlHomePageTopParagraph Is Nothing Then
            pnlHomePageTopParagraph = New panelHomePageTopParagraph
            frmCylavio.AddPanel(pnlHomePageTopParagraph)
        End If
    End Sub
    Public Sub CreateHomePageBottomParagraph()
        If pnlHomePageBottomParagraph Is Nothing Then
            pnlHomePageBottomParagraph = New panelHomePageBottomParagraph
            frmCylavio.AddPanel(pnlHomePageBottomParagraph)
        End If
    End Sub

    Public Sub CreateOverview()
        If grpOverview Is Nothing Then
            grpOverview = New PanelOverview
            frmCylavio.AddPanel(grpOverview)
        End If
    End Sub

    Public Sub CreateAccessControl()
        If pnlAccessControl Is Nothing Then
            pnlAccessControl = New panelAccessControl
            frmCylavio.AddPanel(pnlAccessControl)
        End If
    End Sub

    Public Sub CreateUserChangeTracking()
        If pnlUserChangeTracking Is Nothing Then
            pnlUserChangeTracking = New panelUserChangeTracking
            frmCylavio.AddPanel(pnlUserChangeTracking)
        End If
    End Sub

    Public Sub CreateMCSettingsControl()
        ' The wait cursor is set and cleared on every call, even when the panel already exists.
        frmCylavio.Cursor = Cursors.WaitCursor
        If pnlMCSettings Is Nothing Then
            pnlMCSettings = New PanelGeneralSettings
            frmCylavio.AddPanel(pnlMCSettings)
        End If
        frmCylavio.Cursor = Cursors.Default
    End Sub

    Public Sub CreatePropertyLocationControl()
        If grpPropertyLocation Is Nothing Then
            grpPropertyLocation = New PropertyAddress
            frmCylavio.AddPanel(grpPropertyLocation)
        End If
    End Sub

    Public Sub CreatePropertyDetailsControls()
        ' Builds four panels behind a Static flag. Unlike CreateOverview, it assigns grpOverview
        ' without testing for Nothing, so a panel made earlier by CreateOverview is replaced in
        ' that field by the new one.
        Static PropertyDetailsModuleLoaded As Boolean = False
        General.Status("Loading Property Details Module")
        If Not PropertyDetailsModuleLoaded Then
            ApplicationLoading = True
            frmCylavio.Cursor = Cursors.WaitCursor
            ResetProgressBar(4)
            UpdateProgressBar()
            pnlOwnerEscrow = New PanelOwnerAccount
            frmCylavio.AddPanel(pnlOwnerEscrow)

            UpdateProgressBar()
            grpOverview = New PanelOverview
            frmCylavio.AddPanel(grpOverview)
            UpdateProgressBar()
            pnlInventory = New PanelInventories
            frmCylavio.AddPanel(pnlInventory)
            UpdateProgressBar()

            grpPropertyDetails = New PanelPropertyDetails
            frmCylavio.AddPanel(grpPropertyDetails)
            PropertyDetailsModuleLoaded = True
            ApplicationLoading = False
            frmCylavio.Cursor = Cursors.Default
        End If
        General.Status("Property Details module loaded")

    End Sub


    Public Sub CreateWebHelp()
        If wbHelp Is Nothing Then
            wbHelp = New PanelWebBrowser
            frmCylavio.AddPanel(wbHelp)
        End If
    End Sub

    Public Sub CreateAnnouncements()
        If pnlAnnouncements Is Nothing Then
            pnlAnnouncements = New PanelWebBrowser
            frmCylavio.AddPanel(pnlAnnouncements)
        End If
    End Sub

    Public Sub CreateInvoicesAndassetsControl()
        If pnlInvoices Is Nothing Then
            frmCylavio.Cursor = Cursors.WaitCursor
            pnlInvoices = New PanelBillPaymentsAndAssets
            frmCylavio.AddPanel(pnlInvoices)
            frmCylavio.Cursor = Cursors.Default
        End If
    End Sub

    Public Sub CreateIPRestrictionsControl()
        If pnlIPRestrictions Is Nothing Then
            pnlIPRestrictions = New panelIPRestrictions
            frmCylavio.AddPanel(pnlIPRestrictions)
        End If
    End Sub

    Public Sub CreateCreditCardDetailsControl()
        If pnlCreditCardDetails Is Nothing Then
            pnlCreditCardDetails = New panelCreditCardDetails
            frmCylavio.AddPanel(pnlCreditCardDetails)
        End If
    End Sub

    Public Sub CreateDashBoardControl()
        Static DashBoardControlLoaded As Boolean = False
        If Not DashBoardControlLoaded Then
            DashBoardControlLoaded = True
        End If
    End Sub

    Public Sub CreateBookingsScheduleControl()
        If pnlMCBookingsSchedule Is Nothing Then
            pnlMCBookingsSchedule = New PanelBookingsSchedule
            frmCylavio.AddPanel(pnlMCBookingsSchedule)
        End If
    End Sub

    Public Sub CreateWebPropertySortOrderMCControl()
        If pnlWebPropertySortOrderMC Is Nothing Then
            pnlWebPropertySortOrderMC = New panelWebPropertySortOrderMC
            frmCylavio.AddPanel(pnlWebPropertySortOrderMC)
        End If
    End Sub



    Public Sub CreateMCWorksOrderControl()
        If pnlMCWorksOrder Is Nothing Then
            pnlMCWorksOrder = New PanelWorksOrders
            frmCylavio.AddPanel(pnlMCWorksOrder)
        End If
    End Sub

    Public Sub CreateWorksOrderControl()
        If pnlWorksOrder Is Nothing Then
            pnlWorksOrder = New PanelWorksOrders
            frmCylavio.AddPanel(pnlWorksOrder)
        End If
    End Sub

    Public Sub CreateQuoteAdditionsControl()
        If pnlQuoteAdditions Is Nothing Then
            pnlQuoteAdditions = New panelQuoteAdditions
            frmCylavio.AddPanel(pnlQuoteAdditions)
        End If
    End Sub

    Public Sub CreateEmailTemplatesControl()
        If pnlTemplates Is Nothing Then
            frmCylavio.Cursor = Cursors.WaitCursor
            pnlTemplates = New panelNewsLettersTemplates
            frmCylavio.AddPanel(pnlTemplates)
            frmCylavio.Cursor = Cursors.Default
        End If
    End Sub

    Public Sub CreateMCControls()
        Try
            General.Status("Loading MC Module")
            ' MCControlsLoaded is declared inside the Try but, being Static, still persists across
            ' calls. It is set only after all nine panels are added, so an exception leaves it
            ' False and a later call starts again from pnlContacts.
            Static MCControlsLoaded As Boolean = False
            If Not MCControlsLoaded Then
                ApplicationLoading = True
                frmCylavio.Cursor = Cursors.WaitCursor
                ResetProgressBar(11)
                General.Status("Loading Contacts")
                UpdateProgressBar()


                pnlContacts = New panelContacts
                frmCylavio.AddPanel(pnlContacts)

                General.Status("Loading Card payments")
                UpdateProgressBar()
                pnlMCCC = New PanelCreditCardProcessing
                frmCylavio.AddPanel(pnlMCCC)

                General.Status("Loading Owner Account")
                UpdateProgressBar()
                pnlMCEscrow = New PanelOwnerAccount
                frmCylavio.AddPanel(pnlMCEscrow)

                General.Status("Loading Recurring Owner Payments")
                UpdateProgressBar()
                pnlEscrowRecurring = New panelRecurringCharges
                frmCylavio.AddPanel(pnlEscrowRecurring)

                General.Status("Loading Cleans to Owner Account")
                UpdateProgressBar()
                pnlCleansEscrow = New panelCleansEscrow()
                frmCylavio.AddPanel(pnlCleansEscrow)

                General.Status("Loading MC Property Details")
                UpdateProgressBar()
                pnlMCPropertyDetails = New panelMCSpecificPropertyDetails
                frmCylavio.AddPanel(pnlMCPropertyDetails)

                General.Status("Loading Manage Users")
                UpdateProgressBar()
                pnlMCManageUsers = New panelManageOwners
                frmCylavio.AddPanel(pnlMCManageUsers)

                General.Status("Loading Inventory")
                UpdateProgressBar()
                pnlMCInventory = New PanelInventories
                frmCylavio.AddPanel(pnlMCInventory)

                General.Status("Loading Show All Bookings")
                UpdateProgressBar()
                pnlShowAllBookings = New panelBookingsList
                frmCylavio.AddPanel(pnlShowAllBookings)

                MCControlsLoaded = True
                ApplicationLoading = False
                frmCylavio.Cursor = Cursors.Default
            End If
            General.Status("Finished Loading MC Module")
        Catch ex As Exception
            ' The failure is reported in a message box and not rethrown, so the caller continues
            ' as if loading had finished.
            General.MsgBoxDX("Error loading one of the MC modules: CreateMCControls: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Public Sub CreateCustomReportsControl()
        If pnlCustomReports Is Nothing Then
            frmCylavio.Cursor = Cursors.WaitCursor
            General.Status("Loading Custom Reporting")
            ' Advances the bar without calling ResetProgressBar first, so this step is added to
            ' whatever count the bar already shows.
            UpdateProgressBar()
            pnlCustomReports = New PanelCustomReports
            frmCylavio.AddPanel(pnlCustomReports)
            frmCylavio.Cursor = Cursors.Default
        End If
    End Sub

    Public Sub CreateGetBookingsControl()
        If pnlGetBookings Is Nothing Then
            frmCylavio.Cursor = Cursors.WaitCursor
            pnlGetBookings = New panelCRS
            frmCylavio.AddPanel(pnlGetBookings)
            frmCylavio.Cursor = Cursors.Default
        End If
    End Sub

    Public Sub CreateAccountingModuleControl()
        If pnlAccountingModule Is Nothing Then
            frmCylavio.Cursor = Cursors.WaitCursor
            pnlAccountingModule = New PanelAccountingModule
            frmCylavio.AddPanel(pnlAccountingModule)
            frmCylavio.Cursor = Cursors.Default
        End If
    End Sub

    Public Sub CreateBookingsControls()
        ' Uses a Static flag instead of a Nothing check on pnlBookings, so only the first call in
        ' the process builds the panel.
        Static BookingsControlsLoaded As Boolean = False
        If Not BookingsControlsLoaded Then
            pnlBookings = New PanelBookings
            frmCylavio.AddPanel(pnlBookings)
            BookingsControlsLoaded = True
        End If
    End Sub

    Public Sub CreateQuoteSettings()
        If pnlQuoteSettings Is Nothing Then
            pnlQuoteSettings = New PanelQuoteSettings
            frmCylavio.AddPanel(pnlQuoteSettings)
        End If
    End Sub

    ''' <summary>
    ''' Runs when the panel held in pnlQuoteSettings raises CurrencySymbolChanged, and the
    ''' CurrencyCode argument is not read. Settings are saved first, then the symbol and name are
    ''' read back from VS.GetCurrencies for the current PropertyID and UserID.
    ''' </summary>
    Public Sub CurrencyCodeChanged(ByVal CurrencyCode As String) Handles pnlQuoteSettings.CurrencySymbolChanged
        frmCylavio.SaveAllSettings()
        Dim Ret As CylavioWS.strucCurrency
        Ret = VS.GetCurrencies(PropertyID, UserID)
        CurrencySymbol = Ret.C1Symbol
        CurrencyName = Ret.C1Name
        ' Each target panel is created lazily and may still be Nothing, so each caption update is
        ' guarded separately.
        If pnlQuoteSettings Is Nothing = False Then
            pnlQuoteSettings.lblDailyPoolCurrency1.Text = "Charge " & CurrencySymbol
            pnlQuoteSettings.lblWeeklyPoolCurrency1.Text = "Charge " & CurrencySymbol
            pnlQuoteSettings.lblClean1.Text = "Charge " & CurrencySymbol
        End If

        If grpRates Is Nothing = False Then
            grpRates.GridView1.Columns("USRate").Caption = "Weekly rate (" & CurrencySymbol & ")"
        End If
        If pnlMCRateSettings Is Nothing = False Then
            pnlMCRateSettings.colWeeklyRate.Caption = "Weekly (" & CurrencySymbol & ")"
        End If

    End Sub

#Region "Calculated Rates and general settings"

    Public Sub CreateQuotesControls()
        ' On the first call only, builds the rates, quoter, saved-quotes and MC rate-settings
        ' panels with a four-step progress bar; later calls do nothing.
        Static QuotesLoadedOnce As Boolean = False
        If Not QuotesLoadedOnce Then
            Status("Loading Quote Module")
            frmCylavio.Cursor = Cursors.WaitCursor

            ResetProgressBar(4)
            UpdateProgressBar()
            grpRates = New RatesPanel
            frmCylavio.AddPanel(grpRates)
            UpdateProgressBar()
            pnlQuoter = New QuotePanel
            frmCylavio.AddPanel(pnlQuoter)

            UpdateProgressBar()
            pnlSavedQuotes = New PanelSavedQuotes
            frmCylavio.AddPanel(pnlSavedQuotes)
            UpdateProgressBar()
            pnlMCRateSettings = New panelMCRateSettings
            frmCylavio.AddPanel(pnlMCRateSettings)
            QuotesLoadedOnce = True

            frmCylavio.Cursor = Cursors.Default
            Status("Quote Module Loaded")
        End If
    End Sub

#End Region


    Public Sub ResetProgressBar(ByVal V As Integer)
        ' PB1 is the repository item that holds the bar's range, and PBStatus is the bar item
        ' whose EditValue is the current position. The bar displays progress only when both are
        ' set.
        frmCylavio.PB1.Maximum = V
        frmCylavio.PBStatus.EditValue = 0
        frmCylavio.PBStatus.Refresh()
    End Sub

    Public Sub UpdateProgressBar()
        ' Adds one step and repaints at once, because these updates happen in the middle of long
        ' synchronous work on the UI thread.
        frmCylavio.PBStatus.EditValue += 1
        frmCylavio.PBStatus.Refresh()
    End Sub

#End Region

#Region "Encryption / decrypption"

    Public Function Decrypt(ByVal myString As String, ByVal Key As String) As String
        Try
            ' The key is the 16-byte MD5 hash of the ASCII key text, which TripleDES accepts as a
            ' two-key key. ECB mode uses no IV, so the same key and plaintext always give the same
            ' ciphertext.
            cryptDES3.Key = cryptMD5Hash.ComputeHash(System.Text.Encoding.ASCII.GetBytes(Key))
            cryptDES3.Mode = CipherMode.ECB
            Dim Decrpt As ICryptoTransform = cryptDES3.CreateDecryptor
            Dim Buffer As Byte() = Convert.FromBase64String(myString)
            ' The input must be Base64 of data encrypted the same way. Bad Base64, a wrong key or
            ' corrupt data raises an exception that the Catch turns into an empty string, so the
            ' caller cannot tell failure from an empty plaintext.
            Return System.Text.Encoding.ASCII.GetString(Decrpt.TransformFinalBlock(Buffer, 0, Buffer.Length))

        Catch
            Return ""
        End Try
    End Function

    Public Function Encrypt(ByVal myString As String, ByVal Key As String) As String
        cryptDES3.Key = cryptMD5Hash.ComputeHash(System.Text.Encoding.ASCII.GetBytes(Key))
        cryptDES3.Mode = CipherMode.ECB
        Dim Encrpt As ICryptoTransform = cryptDES3.CreateEncryptor
        Dim ByteArrayInput As Byte()
        Dim Encoding As New System.Text.ASCIIEncoding
        ' Text is encoded as ASCII, so any character outside 0 to 127 becomes "?" before
        ' encryption and cannot be recovered by Decrypt.
        ByteArrayInput = System.Text.Encoding.ASCII.GetBytes(myString)
        ' The ciphertext is padded to whole 8-byte blocks and returned as Base64. A 5-character
        ' input gives one block and a 12-character string; an 8-character input gives two blocks
        ' and 24 characters.
        Encrypt = Convert.ToBase64String(Encrpt.TransformFinalBlock(ByteArrayInput, 0, ByteArrayInput.Length))
    End Function

#End Region

    Public Enum enumUsers
        ObneRa = 14270
        gardavia = 11420
        dorrino = 12590
        eden = 11294
        fps = 11414
        AlveTro = 14267
        DrareTor = 11642
        Quaderen = 11840
        FenmeRio = 15154
        TorraTia = 15793
        Brilenor = 11006
        ValraTo = 18270
        QuaraVan = 15426
        CRS = 15410
    End Enum

#Region "Image Upload"

    Public Enum enumFileType
        JPG = 5
        SWF = 6
    End Enum

    Public Enum enumImageTypes
        ''' <summary>
        ''' FileUpload sends these five types, plus the literal type 10, with UserID and the invoice
        ''' row. Any other type goes with OwnerUserID.
        ''' </summary>
        InvoiceUpload = 3
        BillUpload = 4
        LinkedBookingInvoice = 9
        LinkedBookingBill = 11
        CleansOwnerAccountPhoto = 12
    End Enum

    Public Enum eNewBookingType
        Quote = 6
    End Enum

    Public Enum eEscrowTransType
        PaidByGuestToOwner = 1
    End Enum

    Public Enum eEscrowSource
        Owner = 4
    End Enum

    Public Enum enumDefaultBookingCategories
        CRS_PacklateBooking = 152
        BlackoutDates = 43
        CRS_Booking = 56
        OwnerBooking = 12
        MCBooking = 14
        TOBooking = 16
        OnlineBooking = 122
    End Enum

    ''' <summary>
    ''' used to calculate and work out violations.
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum enumDateBandType
        ''' <summary>
        ''' DateClash counts Rate bands as clashing when they merely touch at a date. Booking bands
        ''' clash only when they overlap beyond their end dates.
        ''' </summary>
        Booking = 1
        Rate = 2
    End Enum


#End Region

#Region "Common access functions"

    Public Sub ShowBookingsOnly()
        MsgBoxDX("The selected property is configured for bookings only, so you can not perform this management function", "Property configured for Bookings Only", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Public Function IsBookingsOnly() As Boolean
        ' Shows the bookings-only warning as a side effect before returning True, so a caller that
        ' tests this already gets the message.
        If BookingsOnly Then
            ShowBookingsOnly()
            Return True
        End If
        Return False
    End Function

#End Region

    Public Sub Alert(ByVal strCaption As String, ByVal strBody As String)


        ' The alert uses strCaption as its title and a fixed red line as its text, with strBody as
        ' the hot-tracked text. HTML is enabled so the color and bold tags render.
        frmCylavio.altAlert.AppearanceText.TextOptions.WordWrap = WordWrap.NoWrap
        frmCylavio.altAlert.AllowHtmlText = True
        frmCylavio.altAlert.Show(frmCylavio, strCaption, "<br><color=red><b>Click here for details</b>", strBody)

    End Sub

#Region "Date clash"

    Public Function DateClash(ByVal Range1Start As Date, ByVal Range1End As Date, ByVal Range2Start As Date, ByVal Range2End As Date, ByVal BandType As enumDateBandType) As Boolean
        Try
            ' Times of day are dropped, so only calendar days are compared.
            Dim Range1 As New TimeInterval(Range1Start.Date, Range1End.Date)
            Dim Range2 As New TimeInterval(Range2Start.Date, Range2End.Date)
            If BandType = enumDateBandType.Rate Then
                ' For Rate bands, ranges sharing only an end date clash, so 1–8 June against 8–15
                ' June returns True. The bound-excluding test used for Booking bands returns False
                ' for that same pair.
                Return Range1.IntersectsWith(Range2)
            Else
                Return Range1.IntersectsWithExcludingBounds(Range2)
            End If
        Catch ex As Exception
            ' Any exception from building or comparing the intervals is reported as no clash.
            Return False
        End Try
    End Function

#End Region

    Public Sub CenterControls(ByVal Parent As Control, ByVal Child As Control)
        ' The / operator divides as Double, and the result is rounded half-to-even on conversion
        ' to Integer; for example, a width of 801 gives 400.5 and then 400.
        Dim XParent As Integer = Parent.Width / 2
        Dim YParent As Integer = Parent.Height / 2
        Dim Xchild As Integer = Child.Width / 2
        Dim Ychild As Integer = Child.Height / 2

        Dim X As Integer, Y As Integer
        ' For an 800x600 parent and a 300x200 child, X = 400 - 150 = 250 and Y = 300 - 100 = 200.
        X = XParent - Xchild
        Y = YParent - Ychild

        ' A child larger than the parent would get a negative offset. X is clamped to 0 and Y to
        ' at least 20, so the child never sits in the parent's top 20 pixels.
        If X < 0 Then X = 0
        If Y < 20 Then Y = 20

        Child.Left = X
        Child.Top = Y
    End Sub

    Public Sub CenterControlsH(ByVal Parent As Control, ByVal Child As Control)
        Dim XParent As Integer = Parent.Width / 2
        Dim Xchild As Integer = Child.Width / 2

        Dim X As Integer
        X = XParent - Xchild

        ' Only the horizontal position changes; Top keeps its current value.
        If X < 0 Then X = 0

        Child.Left = X
    End Sub

#Region "File Loading"

    Public Sub FileUpload(ByVal FileName As String, ByVal ImageType As Integer, Optional ByVal TopBanner As Boolean = True, Optional ByVal InvoiceRowID As Integer = 0)
        Try
            Dim FilTxt As String = Path.GetFileName(FileName)
            Dim MyFile As New FileInfo(FileName)
            Dim FileSize As Long = MyFile.Length
            ' The limit is in decimal megabytes, so 3 MB means 3,000,000 bytes: a 2,999,999-byte
            ' file is sent, and a 3,000,000-byte file is refused.
            Dim FileSizeMb As Double = MyFile.Length / 1000000
            If FileSizeMb < 3 Then

                Dim fs As New FileStream(FileName, FileMode.Open, FileAccess.Read)
                Dim br As New BinaryReader(fs)
                Dim data() As Byte

                ' The whole file is read into memory and sent in one web-service call, and the 3
                ' MB cap keeps the length well within ReadBytes' Integer count.
                data = br.ReadBytes(FileSize)
                br.Close()
                Dim ss2 As String
                ' Invoice, bill, linked-booking and cleans-photo uploads, plus type 10, are filed
                ' under the signed-in UserID with InvoiceRowID. Every other type is filed under
                ' OwnerUserID with row 0.
                If ImageType = enumImageTypes.InvoiceUpload Or ImageType = enumImageTypes.BillUpload Or ImageType = enumImageTypes.LinkedBookingInvoice Or ImageType = enumImageTypes.LinkedBookingBill Or ImageType = enumImageTypes.CleansOwnerAccountPhoto Or ImageType = 10 Then
                    ss2 = VS.UploadFile(data, FilTxt, PropertyID, Username, Password, ImageType, UserID, TopBanner, InvoiceRowID, 0, "")

                Else
                    ss2 = VS.UploadFile(data, FilTxt, PropertyID, Username, Password, ImageType, OwnerUserID, TopBanner, 0, 0, "")
                End If

                fs.Close()
                fs.Dispose()
            Else
                MsgBoxDX("The file is too large to upload. Files must be smaller than 3 MB.", "Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            ' Errors here, such as a missing file or a service fault, are shown in a plain
            ' MessageBox and not rethrown.
            MessageBox.Show(ex.Message.ToString, "Upload Error")
        End Try

    End Sub

    Public Function HTTPDownloadFile(ByVal RemotePath As String, ByVal LocalPath As String) As Boolean
        Dim SizeLcl As Long
        If File.Exists(LocalPath) Then
            SizeLcl = My.Computer.FileSystem.GetFileInfo(LocalPath).Length
        Else
            SizeLcl = 0
        End If

        Dim sChunk As Stream = Nothing
        Dim fsLocal As FileStream = Nothing
        Dim myHttpWebResponse As HttpWebResponse = Nothing
        Try
            Dim wRemote As HttpWebRequest
            Dim bBuffer As Byte()
            Dim iBytesRead As Integer
            Dim iTotalBytesRead As Long
            Dim SizeRemote As Long
            Dim msTempMemoryStream As New MemoryStream
            Dim bTempBuffer As Byte()
            wRemote = WebRequest.Create(RemotePath)
            myHttpWebResponse = wRemote.GetResponse()
            SizeRemote = myHttpWebResponse.ContentLength

            ' Equal sizes are taken to mean the local copy is current, so nothing is downloaded
            ' and True is returned. A ContentLength of -1, which the server sends when it gives no
            ' length, never equals a local size, so such a file is always fetched.
            If Not SizeRemote = SizeLcl Then
                Try
                    ' The old file is removed before the body is read, and the new bytes are
                    ' written only after the full body has arrived. A transfer that fails midway
                    ' therefore leaves no local file.
                    File.Delete(LocalPath)
                Catch

                End Try

                ' With SizeRemote at -1, the maximum becomes 0. Otherwise the position is posted
                ' only while the running total stays within SizeRemote.
                frmCylavio.PB1.Maximum = SizeRemote + 1
                sChunk = myHttpWebResponse.GetResponseStream
                ' The buffer has 8193 elements (0 To 8192), but each Read asks for at most 8192
                ' bytes.
                ReDim bBuffer(0 To 8192)
                iTotalBytesRead = 0
                Do
                    iBytesRead = sChunk.Read(bBuffer, 0, 8192)
                    If iBytesRead > 0 Then
                        msTempMemoryStream.Write(bBuffer, 0, iBytesRead)
                    End If
                    iTotalBytesRead = iTotalBytesRead + iBytesRead
                    If iTotalBytesRead <= SizeRemote Then
                        frmCylavio.PBStatus.EditValue = iTotalBytesRead
                    End If

                Loop Until iBytesRead <= 0

                ' The bar is forced to its maximum after the loop, so it shows complete even when
                ' no length was known.
                frmCylavio.PBStatus.EditValue = frmCylavio.PB1.Maximum
                bTempBuffer = msTempMemoryStream.ToArray()
                fsLocal = New FileStream(LocalPath, FileMode.OpenOrCreate, FileAccess.Write)
                fsLocal.Write(bTempBuffer, 0, bTempBuffer.Length)
                fsLocal.Close()
            End If


            myHttpWebResponse.Close()


            Return True
        Catch ex As Exception
            ' On any failure the open streams and the response are closed and False is returned;
            ' the caller sees no exception.
            If fsLocal IsNot Nothing Then fsLocal.Close()
            If sChunk IsNot Nothing Then sChunk.Close()
            If myHttpWebResponse IsNot Nothing Then myHttpWebResponse.Close()
            Return False
        End Try
    End Function

#End Region

#Region "Status text."

    Public Sub Status(ByVal Txt As String)

        ' Refresh repaints the caption at once, because callers post status text between long
        ' synchronous steps on the UI thread.
        frmCylavio.lblProgress.Caption = Txt
        frmCylavio.lblProgress.Refresh()
    End Sub
#End Region

#Region "Dirty flags"

    Public Sub SetIsDirtyAll(ByVal TrueFalse As Boolean)
        IsImageSortDirty = TrueFalse
        IsDescriptionSortDirty = TrueFalse
    End Sub
#End Region

#Region "Check online"

    ''' <summary>
    ''' Checks the web service's latest version number against this version
    ''' - also gets the ExchangeRate every time from the web service.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CheckOnline()
        Dim Ret As DataSet
        Dim MyVersion As Decimal
        Try
            ' Needs a "settings" table with at least one row and a latestversion value. If any of
            ' these is missing, or the call itself fails, the outer Catch treats the application
            ' as offline.
            Ret = VS.GetSettings()
            MyVersion = CDec(Ret.Tables("settings").Rows(0).Item("latestversion"))
            Try
                ' ExchangeRate is optional: a missing column or a null value is swallowed here,
                ' and the previous ExchangeRate is kept.
                ExchangeRate = Ret.Tables("settings").Rows(0).Item("ExchangeRate")
            Catch ex As Exception
            End Try
            ' Versions compare as decimals, so 2014.018 against a server value of 2014.02 demands
            ' the update, while against 2014.0175 it does not.
            If VersionNumber < MyVersion Then
                frmCylavio.Cursor = Cursors.Default
                XtraMessageBox.Show("A newer updated version of Property Manager is available. The new version contains important fixes. You must download the updated version (free of charge) from rentalsoftware.example in order to continue. Press OK to proceed to the download page." & vbCrLf & vbCrLf & "You are using version " & VersionNumber & " and version " & MyVersion & " is available for download.", "Can not continue", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If Cylavio2020 Then
                    ' Process.Start with an http address opens it in the default browser. End then
                    ' terminates the process, so nothing after CheckOnline runs.
                    System.Diagnostics.Process.Start("http://www.rentalsoftware.example/Downloads/Setup2020.exe")
                Else
                    System.Diagnostics.Process.Start("http://www.rentalsoftware.example/Downloads/Property-Manager-Setup.exe")
                End If

                Try
                    End
                Catch ex As Exception

                End Try
            End If
            Online = True
        Catch ex As Exception
            frmCylavio.Cursor = Cursors.Default
            ' A failure to reach the service or read the version stops the application through End
            ' after this message.
            MsgBoxDX("Cylavio Property Manager can not access the Internet." & vbCrLf & vbCrLf & "Check your network connection or check your firewall is not blocking this program from accessing the Internet on port 80", "Not Online", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End
        End Try

    End Sub
#End Region

#Region "Hints"

    Public Sub InfoScreen(ByVal Screen As String)
        ' Names are lower-cased and trimmed. An empty name maps to infoNotFound.html and a name
        ' with no dot gets .html appended, so " Rates " becomes rates.html while "rates.htm" is
        ' kept.
        Screen = Screen.ToLower.Trim
        If Screen = "" Then
            Screen = "infoNotFound.html"
        ElseIf Not Screen.Contains(".") Then
            Screen = Screen & ".html"
        End If

        frmCylavio.webHints.Navigate(InfoScreensPath & Screen)
    End Sub

    Public Sub TitleBar()
        Dim VName As String = ""
        ' Editions outside these three cases leave VName empty, and RentalExchangeEnabled clears
        ' it in every case.
        Select Case eUser.VersionDetails.CylavioVersion
            Case CylavioS.enumCylavioVersion.FullMC
                VName = "Enterprise Edition"
            Case CylavioS.enumCylavioVersion.Managed
                VName = " Owner Edition"
            Case CylavioS.enumCylavioVersion.SelfManaged
                VName = " Solo Edition"
        End Select
        If eUser.RentalExchangeEnabled Then VName = ""
        Dim VersionString As String = VersionNumber.ToString
        ' Build is the text after the decimal point, so 2014.018 gives "018" while Int gives 2014.
        ' This relies on ToString using "."; where the culture's separator is a comma, IndexOf
        ' returns -1 and Build becomes the whole number string.
        Dim Build As String = Right(VersionString, VersionNumber.ToString.Length - VersionNumber.ToString.IndexOf(".") - 1)
        If eUser.AccessControl.EnableAccessControl Then
            ' With access control enabled, the role description is added after the user name,
            ' giving for example "Username (Description) - Cylavio Property Manager 2014 (build
            ' 018).  Solo Edition".
            frmCylavio.RibbonControl.ApplicationCaption = Username & " (" & eUser.AccessControl.Description & ") - Cylavio " & If(eUser.RentalExchangeEnabled, "Rental Exchange ", "Property Manager ") & Int(VersionNumber) & " (build " & Build & "). " & VName
        Else
            frmCylavio.RibbonControl.ApplicationCaption = Username & " - Cylavio " & If(eUser.RentalExchangeEnabled, "Rental Exchange ", "Property Manager ") & Int(VersionNumber) & " (build " & Build & "). " & VName
        End If
    End Sub
    Public Sub ShowNotLoggedIn()
        MsgBox("You are either not signed in, or you have not yet added a property.", MsgBoxStyle.Information, "Can not access this screen")
    End Sub


#End Region

    Public Function StrToLong(ByVal Value As Object) As Long
        ' Val reads only the leading numeric part, with "." as the decimal point, and gives 0 when
        ' there is none; CLng then rounds half to even. So "12abc" gives 12, "abc" and Nothing
        ' give 0, "12.5" gives 12 and "13.5" gives 14.
        Return CLng(Val(Convert.ToString(Value)))
    End Function

#Region "MsgBox "

    Public Function MsgBoxDX(ByVal TextMessage As String, Optional ByVal Caption As String = "", Optional ByVal Buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal Icon As MessageBoxIcon = MessageBoxIcon.None) As DialogResult
        ' Wraps XtraMessageBox so every dialog uses the DevExpress skinned message box, and
        ' returns the button the user chose.
        Return XtraMessageBox.Show(TextMessage, Caption, Buttons, Icon)
    End Function

#End Region

#Region "Show Pleasewait Messages"

    Public Sub ShowPleaseWait(Optional ByVal Title As String = "Loading ...")
        ' The final False means a second call while a wait form is open does not throw. The
        ' description is then set on that form through SplashScreenManager.Default.
        SplashScreenManager.ShowForm(frmCylavio, GetType(WaitForm1), True, True, False)
        SplashScreenManager.Default.SetWaitFormDescription(Title)

    End Sub

    Public Sub HidePleaseWait()
        ' The False argument makes this do nothing, rather than throw, when no wait form is open.
        SplashScreenManager.CloseForm(False)

    End Sub

#End Region

#Region "Automated Backup tool"

    Public Sub DataBackup()
        If General.MsgBoxDX("This will create a backup of your most critical data and store it on your local PC." & vbCrLf & vbCrLf & "If for any reason you can not get Internet access you will therefore still" & vbCrLf & "be able to view important information using the Cylavio data backup viewer." & vbCrLf & vbCrLf & "Would you like to proceed with the backup?", "Data Backup", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim dsBackup, dsUsers, dsBookings, dsProperties, dsContacts, dsCleans, dsWorksOrders, dsSchedule As DataSet
        Dim PB As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
        Dim beFile As BarEditItem
        Try
            PB = frmCylavio.PB1
            beFile = frmCylavio.PBStatus
            frmCylavio.Cursor = Cursors.WaitCursor
            ' The range is 10; nine steps are added, and the bar is set to its maximum at the end.
            PB.Maximum = 10
            beFile.EditValue = 0

            beFile.EditValue += 1
            Status("Backing up Users")
            ' The seven service calls run one after another on the UI thread with the same
            ' credentials and UserID, differing only in the BackupProcess value. Any failure jumps
            ' to the Catch, and nothing is written.
            dsUsers = Cylavio.DataBackup(Username, Password, UserID, CylavioS.BackupProcess.Users)

            beFile.EditValue += 1
            Status("Backing up Properties")
            dsProperties = Cylavio.DataBackup(Username, Password, UserID, CylavioS.BackupProcess.Properties)

            beFile.EditValue += 1
            Status("Backing up Bookings")
            dsBookings = Cylavio.DataBackup(Username, Password, UserID, CylavioS.BackupProcess.Bookings)

            beFile.EditValue += 1
            Status("Backing up Cleans")
            dsCleans = Cylavio.DataBackup(Username, Password, UserID, CylavioS.BackupProcess.Cleans)

            beFile.EditValue += 1
            Status("Backing up Works Orders")
            dsWorksOrders = Cylavio.DataBackup(Username, Password, UserID, CylavioS.BackupProcess.WorksOrders)

            beFile.EditValue += 1
            Status("Backing up Contacts")
            dsContacts = Cylavio.DataBackup(Username, Password, UserID, CylavioS.BackupProcess.Contacts)
            beFile.EditValue += 1
            Status("Backing up Schedule")
            dsSchedule = Cylavio.DataBackup(Username, Password, UserID, CylavioS.BackupProcess.Schedule)
            beFile.EditValue += 1
            Status("Preparing Data")
            dsBackup = New DataSet
            ' Copy is needed because a DataTable can belong to only one DataSet. Only table 0 of
            ' each result is kept, and Tables.Add throws if two copies share a table name.
            dsBackup.Tables.Add(dsUsers.Tables(0).Copy)
            dsBackup.Tables.Add(dsProperties.Tables(0).Copy)
            dsBackup.Tables.Add(dsBookings.Tables(0).Copy)
            dsBackup.Tables.Add(dsCleans.Tables(0).Copy)
            dsBackup.Tables.Add(dsWorksOrders.Tables(0).Copy)
            dsBackup.Tables.Add(dsContacts.Tables(0).Copy)
            dsBackup.Tables.Add(dsSchedule.Tables(0).Copy)


            beFile.EditValue += 1
            Status("Saving Data")
            Dim Fle As String = ApplicationDataFolder & "Backup.xml"
            ' WriteSchema stores the column types with the rows, so the file can be reloaded as
            ' typed tables. An existing Backup.xml is overwritten.
            dsBackup.WriteXml(Fle, XmlWriteMode.WriteSchema)
            dsUsers = Nothing
            dsProperties = Nothing
            dsBookings = Nothing
            dsContacts = Nothing

            beFile.EditValue = PB.Maximum
            Status("Backup Complete")
            frmCylavio.Cursor = Cursors.Default
            General.MsgBoxDX("Data has been saved to:" & vbCrLf & vbCrLf & Fle & vbCrLf & vbCrLf & "Use the Cylavio Data Viewer to view this data in the event of no Internet access.", "Backup complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            frmCylavio.Cursor = Cursors.Default
            General.MsgBoxDX("Error creating backup: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub


#End Region

#Region "Convert figure to words"

    ''' <summary>
    ''' Converts 0 to 999 into words and returns "" for 0. Larger values would index past the ones
    ''' array, which is why NumberToString passes only three-digit groups.
    ''' </summary>
    Private Function GroupToWords(ByVal num As Integer) As String
        Dim Str As String
        Dim hundreds As Integer
        Dim ones_and_tens As Integer

        Static ones() As String = { _
            "zero", "one", "two", "three", "four", _
            "five", "six", "seven", "eight", "nine", _
            "ten", "eleven", "twelve", "thirteen", "fourteen", _
            "fifteen", "sixteen", "seventeen", "eighteen", "nineteen"}

        ' Static strings for tens place values 20, 30, etc.
        Static tens() As String = { _
            "twenty", "thirty", "forty", "fifty", _
            "sixty", "seventy", "eighty", "ninety"}

        ' If num is zero, then the answer is "".
        If num = 0 Then Return ""

        ' Add the hundreds part.
        Str = ""
        If num > 99 Then
            ' MaxImages is 100, so 347 gives hundreds = 3 and a remainder of 47.
            hundreds = num \ MaxImages
            num = num Mod MaxImages
            Str = ones(hundreds) & " hundred"
        End If

        ' See if that's all or if we have a remainder.
        If num = 0 Then Return Str.Trim

        ' Remainders under 20 come straight from the ones array, so 12 becomes "twelve" rather
        ' than "ten two".
        If num < 20 Then
            ' The remainder is less than 20.
            Str = Str & " " & ones(num)
        Else
            ' The remainder is between 20 and 99.
            ones_and_tens = num \ 10
            num = num Mod 10

            ' The tens array starts at twenty, hence the offset of 2: for 47, the digit 4 picks
            ' tens(2) = "forty" and the units add "seven", giving "three hundred forty seven" for
            ' 347.
            Str = Str & " " & tens(ones_and_tens - 2)

            If num > 0 Then
                Str = Str & " " & ones(num)
            End If
        End If

        Return Str.Trim
    End Function

    ''' <summary>
    ''' Pads a digit string to whole groups of three and converts each nonzero group with
    ''' GroupToWords, joined with group names; "1,234,567" gives "one million, two hundred thirty
    ''' four thousand, five hundred sixty seven".
    ''' </summary>
    Private Function NumberToString( _
    ByVal num_str As String, _
    Optional ByVal use_us_group_names As Boolean = True) As String
        ' Names for each gropu of digits.
        ' Select names to use.
        Dim group_names() As String
        ' The first list uses short-scale names. The second uses long-scale names, where the
        ' fourth group is "milliard" and later entries alternate a name with 1000 of it.
        If use_us_group_names Then
            group_names = New String() { _
                "", "thousand", "million", "billion", "trillion", _
                "quadrillion", "quintillion", "sextillion", _
                "septillion", "octillion", "nonillion", "decillion", _
                "undecillion", "duodecillion", "tredecillion", _
                "quattuordecillion", "quindecillion", "sexdecillion", _
                "septendecillion", "octodecillion", "novemdecillion", _
                "vigintillion"}
        Else
            group_names = New String() { _
                "", "thousand", "million", "milliard", "billion", _
                "1000 billion", "trillion", "1000 trillion", _
                "quadrillion", "1000 quadrillion", "quintillion", _
                "1000 quintillion", "sextillion", "1000 sextillion", _
                "septillion", "1000 septillion", "octillion", _
                "1000 octillion", "nonillion", "1000 nonillion", _
                "decillion", "1000 decillion"}
        End If

        ' See if the number is all zeros (in which case the answer is "zero").
        ' Remove commas, the dollar sign, and leading zeros.
        num_str = num_str.Replace("$", "").Replace(",", "")
        ' An input of only zeros trims to an empty string, which gives zero groups and an empty
        ' result; DollarsToString turns that result into "Zero".
        num_str = num_str.TrimStart(New Char() {"0"c})

        ' Remove the decimal portion (if any).
        Dim dec_point As Integer = num_str.IndexOf(".")
        ' A leading decimal point, as in ".75" once zeros are trimmed, returns "zero".
        If dec_point = 0 Then Return "zero"
        If dec_point > 0 Then num_str = num_str.Substring(0, dec_point - 1)

        ' We will process the number from right to left, 
        ' three digits at a time, so pad the string with 
        ' spaces so its length is a multiple of three.
        Dim num_groups As Integer = (num_str.Length + 2) \ 3
        ' Padding with spaces makes the length a multiple of three: "1234567" has 7 digits, so
        ' num_groups = 3 and the string becomes "  1234567".
        num_str = num_str.PadLeft(num_groups * 3, " "c)

        ' Process the grouped number.
        Dim Str As String = ""
        For group As Integer = num_groups - 1 To 0 Step -1
            ' Get the next group of digits.
            Dim this_group As String = num_str.Substring(0, 3)
            ' Groups are taken from the left, so the loop counter runs from the highest group
            ' index down to 0 to match group_names.
            num_str = num_str.Substring(3)

            ' Translate this group.
            Dim num As Integer = CInt(this_group)
            ' CInt accepts the leading spaces of the first padded group, but any character other
            ' than digits, "$", "," and "." makes it throw. Zero groups are skipped, so "1000000"
            ' gives just "one million".
            If num > 0 Then
                ' A number with more groups than there are names gets "?" as the group name.
                If group >= group_names.Length Then
                    Str = Str & GroupToWords(num) & " ?, "
                Else
                    Str = Str & GroupToWords(num) & " " & _
                        group_names(group) & ", "
                End If
            End If
        Next group

        ' Removes the comma left after the last group; group 0 appends an empty name, so "seven ,
        ' " becomes "seven " before the final Trim.
        If Str.EndsWith(", ") Then Str = Str.Substring(0, Str.Length - 2)

        Return Str.Trim
    End Function

#End Region

    ''' <summary>
    ''' Produces a cheque-style amount: dollars in words, cents as digits over 100, then a row of
    ''' asterisks. For example, "1234.5" gives "One thousand, two hundred thirty four and 50 /100
    ''' *****".
    ''' </summary>
    Public Function DollarsToString(ByVal num_str As String, _
    Optional ByVal after_dollars As String = "", _
    Optional ByVal after_cents As String = "", _
    Optional ByVal use_us_group_names As Boolean = True) As String
        ' See if the number is all zeros (in which case the answer is "zero").
        ' Remove commas, the dollar sign, and leading zeros.
        num_str = num_str.Replace("$", "").Replace(",", "")
        num_str = num_str.TrimStart(New Char() {"0"c})

        ' Find the decimal point index.
        Dim dec_point As Integer = num_str.IndexOf(".")

        ' Separate the dollars and cents parts.
        Dim dollars As String = ""
        Dim cents As String = ""
        ' A missing point makes everything dollars. A leading point, as in ".75" or "0.75" after
        ' zero trimming, leaves dollars empty, which later becomes "Zero".
        If dec_point < 0 Then
            dollars = num_str
        ElseIf dec_point = 0 Then
            cents = num_str.Substring(dec_point + 1)
        Else
            dollars = num_str.Substring(0, dec_point)
            cents = num_str.Substring(dec_point + 1)
        End If

        ' Make sure the cents are exactly two digits.
        cents &= "00"
        ' Cents are padded with "00" and read with the point after two digits, so "5" becomes
        ' "500", then "50.0" and 50, and "07" becomes "0700", then "07.00" and 7.
        cents = cents.Substring(0, 2) & "." & cents.Substring(2)
        ' CInt rounds a third cent digit half to even, so "1.445" gives 44 cents and "1.455" gives
        ' 46.
        cents = CInt(cents).ToString

        ' Convert the string portions into words.
        Dim dollar_str As String = NumberToString(dollars, use_us_group_names)
        If dollar_str = "" Then dollar_str = "Zero"
        If cents = "" Then cents = "0"

        ' Combine the dollar and cent strings.
        Dim result As String = dollar_str & " and " & cents & " /100 *****"

        ' Capitalize the first letter.
        Dim part1, part2 As String
        ' Only the first character is upper-cased; the rest keeps the lower-case words from
        ' GroupToWords.
        part1 = result.Substring(0, 1).ToUpper
        Dim TotalLength As Integer = result.Length
        part2 = result.Substring(1, TotalLength - 1)

        result = part1 & part2

        ' Make it singular if appropriate.
        If Val(dollars) = 1 Then result = result.Replace("Dollars", "Dollar")
        If Val(cents) = 1 Then result = result.Replace("Cents", "Cent")

        Return result
    End Function

End Module
