' Three data classes carry a user record through XML serialization under one service namespace:
' SecureUsers holds account, contact, page-content and feature values, and links to one
' sAccessControl of Boolean permission flags and one sTwilioSettings of an account identifier, a
' token and two phone numbers. Every property simply passes through to a private backing field,
' with no validation, side effect or cross-field rule, so callers can set any mix of values in any
' order. The classes share no state, and a nested object is tied to its parent only by the
' reference in the parent's field. Option Strict Off lets assignments convert implicitly at run
' time, so setting UserID to "42" works, while "4x" throws InvalidCastException.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.cylavio.com/WebServices")>  _
    Public Class sAccessControl
        Inherits Object
        
        ''' <summary>
        ''' Instances are read and written only as XML in the namespace set on the class, so
        ''' elements in another namespace do not bind and leave properties at their defaults. Each
        ''' field starts as False, 0 or Nothing, and a flag missing from incoming XML keeps False,
        ''' so code here cannot tell "absent" from "off".
        ''' </summary>
        Private enableAccessControlField As Boolean
        
        ''' <summary>
        ''' Administrator is stored next to the area flags, not above them; nothing in this class
        ''' makes it imply or override any other flag, so any such rule must live in the code that
        ''' reads these values.
        ''' </summary>
        Private administratorField As Boolean
        
        ''' <summary>
        ''' Zero is both the default and an ordinary Integer value, so nothing here can tell an
        ''' unset UserID from a UserID of 0.
        ''' </summary>
        Private userIDField As Integer
        
        ''' <summary>
        ''' This is the only reference-typed field in the class. The serializer leaves the element
        ''' out while it is Nothing and reads a missing element back as Nothing, but an empty string
        ''' is written as an empty element and comes back as an empty string.
        ''' </summary>
        Private descriptionField As String
        
        ''' <summary>
        ''' This is a separate field from SecureUsers.Locked; setting either one never changes the
        ''' other, so callers that need the two to agree must set both.
        ''' </summary>
        Private lockedField As Boolean
        
        Private addNewPropertyField As Boolean
        
        Private deletePropertyField As Boolean
        
        Private accessCRSField As Boolean
        
        Private goToDashboardOnLogonField As Boolean
        
        Private allowOnlineEditionField As Boolean
        
        Private allowPhoneEditionField As Boolean
        
        Private allowVoidingOfChecksField As Boolean
        
        ''' <summary>
        ''' Prefixes such as WS_ here and PD_, MC_, BM_, QM_ and UA_ below group the flags by name
        ''' only; no code in this class ties a group's TMA flag to the other flags in the same
        ''' group.
        ''' </summary>
        Private wS_TMAField As Boolean
        
        Private wS_ThemesField As Boolean
        
        Private wS_HomepageTopParagraphField As Boolean
        
        Private wS_HomePageBottomParagraphField As Boolean
        
        Private wS_MCServicesPageField As Boolean
        
        Private wS_ContactFormField As Boolean
        
        Private wS_TestimonialsField As Boolean
        
        Private wS_CustomWebPagesField As Boolean
        
        Private wS_SearchEngineOptimizationField As Boolean
        
        Private wS_DomainNamesField As Boolean
        
        ''' <summary>
        ''' This is separate from mC_GeneralSettingsField further down. The two properties differ
        ''' only by prefix and map to different elements, so using the wrong one compiles without
        ''' warning.
        ''' </summary>
        Private wS_GeneralSettingsField As Boolean
        
        Private wS_WebImageLibraryField As Boolean
        
        Private wS_WebAnalyticsField As Boolean
        
        Private wS_ViewWebEnquiriesField As Boolean
        
        Private wS_PropertySortOrderField As Boolean
        
        Private wS_DescriptionsField As Boolean
        
        Private wS_CommunityDescriptionField As Boolean
        
        Private wS_ImageGalleryField As Boolean
        
        Private wS_TitleAndBulletPointsField As Boolean
        
        Private wS_DisplayOptionsField As Boolean
        
        Private wS_MediaPlayerSettingsField As Boolean
        
        ''' <summary>
        ''' The XML element name comes from the property name WS_360Tour, so the digits after the
        ''' prefix are part of the element name.
        ''' </summary>
        Private wS_360TourField As Boolean
        
        Private wS_VideoField As Boolean
        
        Private wS_EmbedHTMLCodesField As Boolean
        
        ''' <summary>
        ''' The PD_ group has three flags, each stored and serialized separately, with no link to
        ''' the WS_ group's flags.
        ''' </summary>
        Private pD_TMAField As Boolean
        
        Private pD_PropertyNameLocationField As Boolean
        
        Private pD_PropertyFeaturesField As Boolean
        
        ''' <summary>
        ''' Each MC_ flag is its own field and element, so adding a permission to this group means
        ''' adding a field, a property and an element that the other side must also know.
        ''' </summary>
        Private mC_TMAField As Boolean
        
        Private mC_DashboardField As Boolean
        
        Private mC_ManageOwnersField As Boolean
        
        Private mC_BookingsScheduleField As Boolean
        
        Private mC_BookingsListField As Boolean
        
        Private mC_CleaningScheduleField As Boolean
        
        Private mC_SalesTouristTaxReportsField As Boolean
        
        Private mC_InventoriesField As Boolean
        
        Private mC_ScheduleRemindersField As Boolean
        
        Private mC_ContactsField As Boolean
        
        Private mC_CreditCardProcessingField As Boolean
        
        Private mC_MCSpecificPropertyDetailsField As Boolean
        
        Private mC_WorksOrdersField As Boolean
        
        Private mC_BillPaymentAssetsField As Boolean
        
        Private mC_GeneralSettingsField As Boolean
        
        Private mC_ReportingField As Boolean
        
        Private mC_CopyDataLocallyField As Boolean
        
        Private mC_NewsLettersTemplatesField As Boolean
        
        Private mC_BookingAgentsField As Boolean
        
        Private mC_OwnerAccountField As Boolean
        
        Private mC_RecurringPaymentsField As Boolean
        
        Private mC_ProcessCleansField As Boolean
        
        Private mC_FinalizeMonthField As Boolean
        
        ''' <summary>
        ''' The BM_ group has two flags that keep their own values, separate from the MC_ flags even
        ''' where the names overlap.
        ''' </summary>
        Private bM_TMAField As Boolean
        
        Private bM_ViewMCOwnerRatesField As Boolean
        
        ''' <summary>
        ''' Each QM_ flag in the group starting here is independent; turning off QM_TMA leaves
        ''' QM_GetQuote and the rest as they are.
        ''' </summary>
        Private qM_TMAField As Boolean
        
        Private qM_GetQuoteField As Boolean
        
        Private qM_QuoteSettingsField As Boolean
        
        Private qM_EditRatesField As Boolean
        
        Private qM_CartSettingsField As Boolean
        
        Private qM_ViewSavedQuotesField As Boolean
        
        ''' <summary>
        ''' Unlike the WS_, PD_, MC_, BM_ and QM_ groups, the UA_ group has no TMA flag, so any
        ''' check keyed on a group-wide TMA flag has nothing to read for these five.
        ''' </summary>
        Private uA_CreateNewOwnerField As Boolean
        
        Private uA_UserChangeTrackingField As Boolean
        
        Private uA_EditAccountDetailsField As Boolean
        
        Private uA_IPRestrictionsField As Boolean
        
        Private uA_CreditCardDetailsField As Boolean
        
        '''<remarks/>
        Public Property EnableAccessControl() As Boolean
            Get
                ' Each getter returns the field as stored, so a read always yields the last value
                ' written or deserialized. The class is marked DebuggerStepThrough, so the
                ' debugger steps over these accessors instead of into them.
                Return Me.enableAccessControlField
            End Get
            Set
                ' No change notification is raised, so bound controls or cached copies do not see
                ' values written through this setter until they read again.
                Me.enableAccessControlField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Administrator() As Boolean
            Get
                Return Me.administratorField
            End Get
            Set
                Me.administratorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UserID() As Integer
            Get
                Return Me.userIDField
            End Get
            Set
                ' Under Option Strict Off a Long can be assigned here without a cast; 3000000000
                ' is above Integer.MaxValue (2147483647) and throws OverflowException at run time
                ' instead of failing to compile.
                Me.userIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                ' The string reference is stored as given, with no trimming and no length limit;
                ' assigning Nothing makes the element drop out of the next serialization.
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Locked() As Boolean
            Get
                Return Me.lockedField
            End Get
            Set
                Me.lockedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AddNewProperty() As Boolean
            Get
                Return Me.addNewPropertyField
            End Get
            Set
                Me.addNewPropertyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DeleteProperty() As Boolean
            Get
                Return Me.deletePropertyField
            End Get
            Set
                Me.deletePropertyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccessCRS() As Boolean
            Get
                Return Me.accessCRSField
            End Get
            Set
                Me.accessCRSField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GoToDashboardOnLogon() As Boolean
            Get
                Return Me.goToDashboardOnLogonField
            End Get
            Set
                Me.goToDashboardOnLogonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AllowOnlineEdition() As Boolean
            Get
                Return Me.allowOnlineEditionField
            End Get
            Set
                Me.allowOnlineEditionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AllowPhoneEdition() As Boolean
            Get
                Return Me.allowPhoneEditionField
            End Get
            Set
                Me.allowPhoneEditionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AllowVoidingOfChecks() As Boolean
            Get
                Return Me.allowVoidingOfChecksField
            End Get
            Set
                Me.allowVoidingOfChecksField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_TMA() As Boolean
            Get
                Return Me.wS_TMAField
            End Get
            Set
                ' Setting WS_TMA changes only this flag; the other WS_ flags keep whatever values
                ' they had.
                Me.wS_TMAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_Themes() As Boolean
            Get
                Return Me.wS_ThemesField
            End Get
            Set
                Me.wS_ThemesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_HomepageTopParagraph() As Boolean
            Get
                Return Me.wS_HomepageTopParagraphField
            End Get
            Set
                Me.wS_HomepageTopParagraphField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_HomePageBottomParagraph() As Boolean
            Get
                Return Me.wS_HomePageBottomParagraphField
            End Get
            Set
                Me.wS_HomePageBottomParagraphField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_MCServicesPage() As Boolean
            Get
                Return Me.wS_MCServicesPageField
            End Get
            Set
                Me.wS_MCServicesPageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_ContactForm() As Boolean
            Get
                Return Me.wS_ContactFormField
            End Get
            Set
                Me.wS_ContactFormField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_Testimonials() As Boolean
            Get
                Return Me.wS_TestimonialsField
            End Get
            Set
                Me.wS_TestimonialsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_CustomWebPages() As Boolean
            Get
                Return Me.wS_CustomWebPagesField
            End Get
            Set
                Me.wS_CustomWebPagesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_SearchEngineOptimization() As Boolean
            Get
                Return Me.wS_SearchEngineOptimizationField
            End Get
            Set
                Me.wS_SearchEngineOptimizationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_DomainNames() As Boolean
            Get
                Return Me.wS_DomainNamesField
            End Get
            Set
                Me.wS_DomainNamesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_GeneralSettings() As Boolean
            Get
                Return Me.wS_GeneralSettingsField
            End Get
            Set
                Me.wS_GeneralSettingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_WebImageLibrary() As Boolean
            Get
                Return Me.wS_WebImageLibraryField
            End Get
            Set
                Me.wS_WebImageLibraryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_WebAnalytics() As Boolean
            Get
                Return Me.wS_WebAnalyticsField
            End Get
            Set
                Me.wS_WebAnalyticsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_ViewWebEnquiries() As Boolean
            Get
                Return Me.wS_ViewWebEnquiriesField
            End Get
            Set
                Me.wS_ViewWebEnquiriesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_PropertySortOrder() As Boolean
            Get
                Return Me.wS_PropertySortOrderField
            End Get
            Set
                Me.wS_PropertySortOrderField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_Descriptions() As Boolean
            Get
                Return Me.wS_DescriptionsField
            End Get
            Set
                Me.wS_DescriptionsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_CommunityDescription() As Boolean
            Get
                Return Me.wS_CommunityDescriptionField
            End Get
            Set
                Me.wS_CommunityDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_ImageGallery() As Boolean
            Get
                Return Me.wS_ImageGalleryField
            End Get
            Set
                Me.wS_ImageGalleryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_TitleAndBulletPoints() As Boolean
            Get
                Return Me.wS_TitleAndBulletPointsField
            End Get
            Set
                Me.wS_TitleAndBulletPointsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_DisplayOptions() As Boolean
            Get
                Return Me.wS_DisplayOptionsField
            End Get
            Set
                Me.wS_DisplayOptionsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_MediaPlayerSettings() As Boolean
            Get
                Return Me.wS_MediaPlayerSettingsField
            End Get
            Set
                Me.wS_MediaPlayerSettingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_360Tour() As Boolean
            Get
                Return Me.wS_360TourField
            End Get
            Set
                ' Reads and writes only the flag whose element is named WS_360Tour; any rename
                ' here would change that element name as well.
                Me.wS_360TourField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_Video() As Boolean
            Get
                Return Me.wS_VideoField
            End Get
            Set
                Me.wS_VideoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WS_EmbedHTMLCodes() As Boolean
            Get
                Return Me.wS_EmbedHTMLCodesField
            End Get
            Set
                Me.wS_EmbedHTMLCodesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PD_TMA() As Boolean
            Get
                Return Me.pD_TMAField
            End Get
            Set
                Me.pD_TMAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PD_PropertyNameLocation() As Boolean
            Get
                Return Me.pD_PropertyNameLocationField
            End Get
            Set
                Me.pD_PropertyNameLocationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PD_PropertyFeatures() As Boolean
            Get
                Return Me.pD_PropertyFeaturesField
            End Get
            Set
                Me.pD_PropertyFeaturesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_TMA() As Boolean
            Get
                ' Like WS_TMA and PD_TMA, this flag sits beside the rest of its group without
                ' controlling them.
                Return Me.mC_TMAField
            End Get
            Set
                Me.mC_TMAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_Dashboard() As Boolean
            Get
                Return Me.mC_DashboardField
            End Get
            Set
                Me.mC_DashboardField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_ManageOwners() As Boolean
            Get
                Return Me.mC_ManageOwnersField
            End Get
            Set
                Me.mC_ManageOwnersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_BookingsSchedule() As Boolean
            Get
                Return Me.mC_BookingsScheduleField
            End Get
            Set
                Me.mC_BookingsScheduleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_BookingsList() As Boolean
            Get
                Return Me.mC_BookingsListField
            End Get
            Set
                Me.mC_BookingsListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_CleaningSchedule() As Boolean
            Get
                Return Me.mC_CleaningScheduleField
            End Get
            Set
                Me.mC_CleaningScheduleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_SalesTouristTaxReports() As Boolean
            Get
                Return Me.mC_SalesTouristTaxReportsField
            End Get
            Set
                Me.mC_SalesTouristTaxReportsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_Inventories() As Boolean
            Get
                Return Me.mC_InventoriesField
            End Get
            Set
                Me.mC_InventoriesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_ScheduleReminders() As Boolean
            Get
                Return Me.mC_ScheduleRemindersField
            End Get
            Set
                Me.mC_ScheduleRemindersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_Contacts() As Boolean
            Get
                Return Me.mC_ContactsField
            End Get
            Set
                Me.mC_ContactsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_CreditCardProcessing() As Boolean
            Get
                Return Me.mC_CreditCardProcessingField
            End Get
            Set
                Me.mC_CreditCardProcessingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_MCSpecificPropertyDetails() As Boolean
            Get
                Return Me.mC_MCSpecificPropertyDetailsField
            End Get
            Set
                Me.mC_MCSpecificPropertyDetailsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_WorksOrders() As Boolean
            Get
                Return Me.mC_WorksOrdersField
            End Get
            Set
                Me.mC_WorksOrdersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_BillPaymentAssets() As Boolean
            Get
                Return Me.mC_BillPaymentAssetsField
            End Get
            Set
                Me.mC_BillPaymentAssetsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_GeneralSettings() As Boolean
            Get
                Return Me.mC_GeneralSettingsField
            End Get
            Set
                ' Writes only the MC_ flag; WS_GeneralSettings keeps its own value.
                Me.mC_GeneralSettingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_Reporting() As Boolean
            Get
                Return Me.mC_ReportingField
            End Get
            Set
                Me.mC_ReportingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_CopyDataLocally() As Boolean
            Get
                Return Me.mC_CopyDataLocallyField
            End Get
            Set
                Me.mC_CopyDataLocallyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_NewsLettersTemplates() As Boolean
            Get
                Return Me.mC_NewsLettersTemplatesField
            End Get
            Set
                Me.mC_NewsLettersTemplatesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_BookingAgents() As Boolean
            Get
                Return Me.mC_BookingAgentsField
            End Get
            Set
                Me.mC_BookingAgentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_OwnerAccount() As Boolean
            Get
                Return Me.mC_OwnerAccountField
            End Get
            Set
                Me.mC_OwnerAccountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_RecurringPayments() As Boolean
            Get
                Return Me.mC_RecurringPaymentsField
            End Get
            Set
                Me.mC_RecurringPaymentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_ProcessCleans() As Boolean
            Get
                Return Me.mC_ProcessCleansField
            End Get
            Set
                Me.mC_ProcessCleansField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC_FinalizeMonth() As Boolean
            Get
                Return Me.mC_FinalizeMonthField
            End Get
            Set
                Me.mC_FinalizeMonthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BM_TMA() As Boolean
            Get
                Return Me.bM_TMAField
            End Get
            Set
                Me.bM_TMAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BM_ViewMCOwnerRates() As Boolean
            Get
                Return Me.bM_ViewMCOwnerRatesField
            End Get
            Set
                Me.bM_ViewMCOwnerRatesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QM_TMA() As Boolean
            Get
                Return Me.qM_TMAField
            End Get
            Set
                Me.qM_TMAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QM_GetQuote() As Boolean
            Get
                Return Me.qM_GetQuoteField
            End Get
            Set
                Me.qM_GetQuoteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QM_QuoteSettings() As Boolean
            Get
                Return Me.qM_QuoteSettingsField
            End Get
            Set
                Me.qM_QuoteSettingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QM_EditRates() As Boolean
            Get
                Return Me.qM_EditRatesField
            End Get
            Set
                Me.qM_EditRatesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QM_CartSettings() As Boolean
            Get
                Return Me.qM_CartSettingsField
            End Get
            Set
                Me.qM_CartSettingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QM_ViewSavedQuotes() As Boolean
            Get
                Return Me.qM_ViewSavedQuotesField
            End Get
            Set
                Me.qM_ViewSavedQuotesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UA_CreateNewOwner() As Boolean
            Get
                Return Me.uA_CreateNewOwnerField
            End Get
            Set
                Me.uA_CreateNewOwnerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UA_UserChangeTracking() As Boolean
            Get
                Return Me.uA_UserChangeTrackingField
            End Get
            Set
                Me.uA_UserChangeTrackingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UA_EditAccountDetails() As Boolean
            Get
                Return Me.uA_EditAccountDetailsField
            End Get
            Set
                Me.uA_EditAccountDetailsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UA_IPRestrictions() As Boolean
            Get
                Return Me.uA_IPRestrictionsField
            End Get
            Set
                Me.uA_IPRestrictionsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UA_CreditCardDetails() As Boolean
            Get
                Return Me.uA_CreditCardDetailsField
            End Get
            Set
                ' This is the last property of the class. The serializer follows declaration
                ' order, so its element is written last inside an sAccessControl element, and a
                ' property added after it adds a trailing element without moving the others.
                Me.uA_CreditCardDetailsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.cylavio.com/WebServices")>  _
    Public Class sTwilioSettings
        Inherits Object
        
        ''' <summary>
        ''' An sTwilioSettings instance holds a Boolean and four strings, all independent. Active
        ''' defaults to False and is not checked against the strings, so True with Nothing in every
        ''' string can occur, and code that reads these values has to handle that case.
        ''' </summary>
        Private activeField As Boolean
        
        ''' <summary>
        ''' The value is a plain String with no format check; while it is Nothing the element is
        ''' left out of the XML.
        ''' </summary>
        Private accountSIDField As String
        
        ''' <summary>
        ''' This is stored and serialized as ordinary element text, the same as the phone numbers;
        ''' the class applies no transformation to it.
        ''' </summary>
        Private authTokenField As String
        
        ''' <summary>
        ''' Phone numbers are kept as Strings, so a value such as "0077" keeps its leading zeros and
        ''' any plus sign; no normalisation happens here.
        ''' </summary>
        Private guestPhoneNumberField As String
        
        ''' <summary>
        ''' This field is independent of GuestPhoneNumber, and nothing stops both from holding the
        ''' same number.
        ''' </summary>
        Private staffPhoneNumberField As String
        
        '''<remarks/>
        Public Property Active() As Boolean
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccountSID() As String
            Get
                Return Me.accountSIDField
            End Get
            Set
                Me.accountSIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthToken() As String
            Get
                Return Me.authTokenField
            End Get
            Set
                ' The setter does not copy or trim the value, so surrounding whitespace is stored
                ' and serialized exactly as it was assigned.
                Me.authTokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GuestPhoneNumber() As String
            Get
                Return Me.guestPhoneNumberField
            End Get
            Set
                Me.guestPhoneNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StaffPhoneNumber() As String
            Get
                Return Me.staffPhoneNumberField
            End Get
            Set
                Me.staffPhoneNumberField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.cylavio.com/WebServices")>  _
    Public Class SecureUsers
        Inherits Object
        
        ''' <summary>
        ''' A SecureUsers record gathers many separate values about one account, with no rule
        ''' linking any two of them. The XmlSerializer needs the implicit public parameterless
        ''' constructor, so adding a constructor with parameters also requires declaring an empty
        ''' one. ID, MCUserID and AccessControl.UserID are three separate Integer fields, and
        ''' nothing here keeps them consistent.
        ''' </summary>
        Private idField As Integer
        
        Private mapURLField As String
        
        ''' <summary>
        ''' EncodedID is kept beside ID but is never derived from it or checked against it, so
        ''' changing ID leaves EncodedID as it was.
        ''' </summary>
        Private encodedIDField As String
        
        Private cardPaymentScreenOnlyField As Boolean
        
        ''' <summary>
        ''' Holds a reference that is Nothing by default and stays Nothing when the element is
        ''' missing on read, so check it before use. The getter returns this same instance, not a
        ''' copy, so edits made through it change this record in place.
        ''' </summary>
        Private twilioSettingsField As sTwilioSettings
        
        Private oVOwnerField As Boolean
        
        Private mcField As Boolean
        
        ''' <summary>
        ''' An unset or missing date reads as Date.MinValue, which is also what Nothing converts to
        ''' for a Date in Visual Basic, so comparing with Nothing works for detecting it.
        ''' </summary>
        Private dateAddedField As Date
        
        Private freeTrailField As Boolean
        
        ''' <summary>
        ''' The field is Nothing until assigned or read from XML; the getter returns the stored
        ''' object, not a copy.
        ''' </summary>
        Private versionDetailsField As SecureVersionDetails
        
        Private hasSupersiteAgentsField As Boolean
        
        ''' <summary>
        ''' This has the same Date.MinValue default as DateAdded. No order is enforced between the
        ''' two dates, so LastLogonDate can be earlier than DateAdded.
        ''' </summary>
        Private lastLogonDateField As Date
        
        Private mCCompanyNameField As String
        
        ''' <summary>
        ''' The serializer writes each DataSet as its schema followed by its data, so these
        ''' properties can make the payload much larger than the scalar values; while a DataSet is
        ''' Nothing its element is left out.
        ''' </summary>
        Private userTableField As System.Data.DataSet
        
        Private userTaskListField As System.Data.DataSet
        
        Private taxRatesField As System.Data.DataSet
        
        ''' <summary>
        ''' Like the other DataSet properties, this one is returned by reference, so rows added or
        ''' changed through the getter's result become part of this object's data.
        ''' </summary>
        Private mCCreditCardsField As System.Data.DataSet
        
        Private isUserManagedField As Boolean
        
        Private mCUserIDField As Integer
        
        Private mCAddressField As System.Data.DataSet
        
        ''' <summary>
        ''' Decimal keeps base-10 digits exactly, and no rounding or range check happens here. A
        ''' value of 12.345 is stored as 12.345 and written to XML with a dot whatever the current
        ''' culture.
        ''' </summary>
        Private defaultMCCommissionField As Decimal
        
        Private mediaPlayersField As System.Data.DataSet
        
        ''' <summary>
        ''' The name and address fields that follow are independent Strings, none of them required;
        ''' any of them may be Nothing and is then left out of the XML.
        ''' </summary>
        Private titleField As String
        
        Private firstNameField As String
        
        Private lastNameField As String
        
        Private address1Field As String
        
        Private address2Field As String
        
        Private cityField As String
        
        Private stateField As String
        
        ''' <summary>
        ''' County and State are separate fields; nothing here chooses between them or copies one
        ''' into the other.
        ''' </summary>
        Private countyField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' Stored as a String, so a code such as "01234" keeps its leading zero and its exact text.
        ''' </summary>
        Private zipCodeField As String
        
        ''' <summary>
        ''' No format check is made, so any text, including an empty string, is stored and
        ''' serialized unchanged.
        ''' </summary>
        Private emailField As String
        
        Private telephoneField As String
        
        ''' <summary>
        ''' No uniqueness or case rule is applied here; two records may hold the same UserName.
        ''' </summary>
        Private userNameField As String
        
        ''' <summary>
        ''' This is held and serialized as an ordinary String element, and this class applies no
        ''' transformation to it.
        ''' </summary>
        Private passwordField As String
        
        ''' <summary>
        ''' SSCredits and Credits are separate Integer counters. Nothing here keeps them at or above
        ''' zero, so -5 is stored as given.
        ''' </summary>
        Private sSCreditsField As Integer
        
        Private creditsField As Integer
        
        ''' <summary>
        ''' This is independent of AccessControl.Locked; a record can be locked here and unlocked
        ''' there, or the reverse.
        ''' </summary>
        Private lockedField As Boolean
        
        Private websiteField As String
        
        Private hideWebTVField As Boolean
        
        Private useFourDPRatesField As Boolean
        
        ''' <summary>
        ''' NumProps and HP_NumProperties are unrelated fields here, and setting one does not update
        ''' the other.
        ''' </summary>
        Private numPropsField As Integer
        
        ''' <summary>
        ''' RestrictByIP is an Integer rather than a Boolean, so any Int32 value can be stored; this
        ''' class defines no meaning for particular values.
        ''' </summary>
        Private restrictByIPField As Integer
        
        ''' <summary>
        ''' The address is plain text that is never parsed, so a malformed value is stored and
        ''' serialized unchanged.
        ''' </summary>
        Private iPAddressField As String
        
        ''' <summary>
        ''' The element name is Cylavio2020 exactly as written, digits included.
        ''' </summary>
        Private cylavio2020Field As Boolean
        
        ''' <summary>
        ''' HP_ text values are Strings, while the banner, theme and count values are Integers whose
        ''' numbering is not defined in this class.
        ''' </summary>
        Private hP_DomainNameField As String
        
        Private hP_TitleField As String
        
        Private hP_TopParagraphField As String
        
        Private hP_BottomParagraphField As String
        
        Private hP_WebLinksField As String
        
        ''' <summary>
        ''' This defaults to 0, the same as a real value of 0, so code here cannot tell "nothing
        ''' chosen" from a choice numbered 0.
        ''' </summary>
        Private hP_TopBannerField As Integer
        
        Private hP_FooterBannerField As Integer
        
        Private hP_PageThemeField As Integer
        
        Private hP_TopBannerText1Field As String
        
        Private hP_TopBannerText2Field As String
        
        Private hP_ContactField As String
        
        Private hP_AboutUsField As String
        
        ''' <summary>
        ''' The text is stored raw. When written to XML, characters such as &lt; and &amp; are
        ''' escaped and then restored on read, so callers should pass unescaped text.
        ''' </summary>
        Private hP_MetaTagsField As String
        
        Private hP_HomePageTitleField As String
        
        Private hP_OtherPagesTitleField As String
        
        Private hP_OverlayBannerField As Integer
        
        Private hP_NumPropertiesField As Integer
        
        Private demoModeField As Boolean
        
        Private sEOPackageField As Boolean
        
        ''' <summary>
        ''' The field is Nothing until set or read from XML; its type is separate from
        ''' sAccessControl, and setting one does not touch the other.
        ''' </summary>
        Private ownerAccessLevelField As sOwnerAccessLevel
        
        Private enableAuditingField As Boolean
        
        ''' <summary>
        ''' Links to an sAccessControl object. It stays Nothing unless assigned or present in the
        ''' XML, so reading AccessControl.Administrator on a new SecureUsers throws
        ''' NullReferenceException.
        ''' </summary>
        Private accessControlField As sAccessControl
        
        Private showOldAgentModuleField As Boolean
        
        Private allowCRSDirectAgentBookingsField As Boolean
        
        Private allowCylavioBookingsField As Boolean
        
        Private allowOwnersToSeeOwnerBookingAmountField As Boolean
        
        Private supersiteAgentOnlyField As Boolean
        
        Private kGSAgentField As Boolean
        
        Private appleAppField As Boolean
        
        Private appleAppTrialModeField As Boolean
        
        Private rentPaymentCustomerField As Boolean
        
        Private showCCDetailsField As Boolean
        
        Private isCylavioAdminField As Boolean
        
        Private rentalExchangeEnabledField As Boolean
        
        Private bingMapsKeyField As String
        
        ''' <summary>
        ''' The XML element name follows the property name exactly, so renaming this property
        ''' changes the element and data under the old name no longer binds.
        ''' </summary>
        Private aOAEnabedField As Boolean
        
        Private hasMerchantAccountField As Boolean
        
        Private accountsModuleEnabledField As Boolean
        
        Private mCAccountsModuleEnabledField As Boolean
        
        ''' <summary>
        ''' This is the last field. Because the class is also marked Serializable, binary
        ''' serialization works from these private field names, while XML uses the property names,
        ''' so renaming a field affects one format and renaming a property affects the other.
        ''' </summary>
        Private mCHasVRPAccountField As Boolean
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                ' Any Integer is accepted, including 0 and negative values; no lookup or
                ' uniqueness check happens here.
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MapURL() As String
            Get
                Return Me.mapURLField
            End Get
            Set
                Me.mapURLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EncodedID() As String
            Get
                Return Me.encodedIDField
            End Get
            Set
                Me.encodedIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CardPaymentScreenOnly() As Boolean
            Get
                Return Me.cardPaymentScreenOnlyField
            End Get
            Set
                Me.cardPaymentScreenOnlyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TwilioSettings() As sTwilioSettings
            Get
                Return Me.twilioSettingsField
            End Get
            Set
                ' Assigning stores the reference, so one sTwilioSettings object can be shared by
                ' two SecureUsers, and a change made through one shows through the other.
                Me.twilioSettingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OVOwner() As Boolean
            Get
                Return Me.oVOwnerField
            End Get
            Set
                Me.oVOwnerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MC() As Boolean
            Get
                Return Me.mcField
            End Get
            Set
                Me.mcField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateAdded() As Date
            Get
                Return Me.dateAddedField
            End Get
            Set
                ' Any Date is accepted here, including Date.MinValue and future dates.
                Me.dateAddedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FreeTrail() As Boolean
            Get
                Return Me.freeTrailField
            End Get
            Set
                Me.freeTrailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VersionDetails() As SecureVersionDetails
            Get
                Return Me.versionDetailsField
            End Get
            Set
                Me.versionDetailsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HasSupersiteAgents() As Boolean
            Get
                Return Me.hasSupersiteAgentsField
            End Get
            Set
                Me.hasSupersiteAgentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastLogonDate() As Date
            Get
                Return Me.lastLogonDateField
            End Get
            Set
                Me.lastLogonDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MCCompanyName() As String
            Get
                Return Me.mCCompanyNameField
            End Get
            Set
                Me.mCCompanyNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UserTable() As System.Data.DataSet
            Get
                Return Me.userTableField
            End Get
            Set
                ' Replaces the DataSet reference outright. The previous DataSet is neither cleared
                ' nor disposed here, so code still holding it keeps its data.
                Me.userTableField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UserTaskList() As System.Data.DataSet
            Get
                Return Me.userTaskListField
            End Get
            Set
                Me.userTaskListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TaxRates() As System.Data.DataSet
            Get
                Return Me.taxRatesField
            End Get
            Set
                Me.taxRatesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MCCreditCards() As System.Data.DataSet
            Get
                Return Me.mCCreditCardsField
            End Get
            Set
                Me.mCCreditCardsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsUserManaged() As Boolean
            Get
                Return Me.isUserManagedField
            End Get
            Set
                Me.isUserManagedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MCUserID() As Integer
            Get
                Return Me.mCUserIDField
            End Get
            Set
                Me.mCUserIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MCAddress() As System.Data.DataSet
            Get
                Return Me.mCAddressField
            End Get
            Set
                Me.mCAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DefaultMCCommission() As Decimal
            Get
                Return Me.defaultMCCommissionField
            End Get
            Set
                ' Under Option Strict Off, assigning the string "7.5" converts at run time using
                ' the current culture, so under a culture that uses a comma as decimal separator
                ' the same string can give a different value or fail.
                Me.defaultMCCommissionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MediaPlayers() As System.Data.DataSet
            Get
                Return Me.mediaPlayersField
            End Get
            Set
                Me.mediaPlayersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address1() As String
            Get
                Return Me.address1Field
            End Get
            Set
                Me.address1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address2() As String
            Get
                Return Me.address2Field
            End Get
            Set
                Me.address2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Telephone() As String
            Get
                Return Me.telephoneField
            End Get
            Set
                Me.telephoneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UserName() As String
            Get
                Return Me.userNameField
            End Get
            Set
                Me.userNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SSCredits() As Integer
            Get
                Return Me.sSCreditsField
            End Get
            Set
                Me.sSCreditsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Credits() As Integer
            Get
                Return Me.creditsField
            End Get
            Set
                ' A plain assignment. Because Visual Basic checks integer overflow by default,
                ' caller arithmetic such as Credits + 1 at Integer.MaxValue throws
                ' OverflowException before this setter runs.
                Me.creditsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Locked() As Boolean
            Get
                Return Me.lockedField
            End Get
            Set
                ' Only this record's flag changes; the nested AccessControl.Locked keeps its own
                ' value.
                Me.lockedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Website() As String
            Get
                Return Me.websiteField
            End Get
            Set
                Me.websiteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HideWebTV() As Boolean
            Get
                Return Me.hideWebTVField
            End Get
            Set
                Me.hideWebTVField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UseFourDPRates() As Boolean
            Get
                Return Me.useFourDPRatesField
            End Get
            Set
                Me.useFourDPRatesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumProps() As Integer
            Get
                Return Me.numPropsField
            End Get
            Set
                Me.numPropsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RestrictByIP() As Integer
            Get
                Return Me.restrictByIPField
            End Get
            Set
                ' Stores the number as given, so 2 or -1 are kept just like 0 or 1.
                Me.restrictByIPField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IPAddress() As String
            Get
                Return Me.iPAddressField
            End Get
            Set
                Me.iPAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cylavio2020() As Boolean
            Get
                Return Me.cylavio2020Field
            End Get
            Set
                Me.cylavio2020Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_DomainName() As String
            Get
                Return Me.hP_DomainNameField
            End Get
            Set
                Me.hP_DomainNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_Title() As String
            Get
                Return Me.hP_TitleField
            End Get
            Set
                Me.hP_TitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_TopParagraph() As String
            Get
                Return Me.hP_TopParagraphField
            End Get
            Set
                Me.hP_TopParagraphField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_BottomParagraph() As String
            Get
                Return Me.hP_BottomParagraphField
            End Get
            Set
                Me.hP_BottomParagraphField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_WebLinks() As String
            Get
                Return Me.hP_WebLinksField
            End Get
            Set
                Me.hP_WebLinksField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_TopBanner() As Integer
            Get
                Return Me.hP_TopBannerField
            End Get
            Set
                ' Any Integer is stored, including values that no banner uses, because no range
                ' check is made here.
                Me.hP_TopBannerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_FooterBanner() As Integer
            Get
                Return Me.hP_FooterBannerField
            End Get
            Set
                Me.hP_FooterBannerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_PageTheme() As Integer
            Get
                Return Me.hP_PageThemeField
            End Get
            Set
                Me.hP_PageThemeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_TopBannerText1() As String
            Get
                Return Me.hP_TopBannerText1Field
            End Get
            Set
                Me.hP_TopBannerText1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_TopBannerText2() As String
            Get
                Return Me.hP_TopBannerText2Field
            End Get
            Set
                Me.hP_TopBannerText2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_Contact() As String
            Get
                Return Me.hP_ContactField
            End Get
            Set
                Me.hP_ContactField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_AboutUs() As String
            Get
                Return Me.hP_AboutUsField
            End Get
            Set
                Me.hP_AboutUsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_MetaTags() As String
            Get
                Return Me.hP_MetaTagsField
            End Get
            Set
                Me.hP_MetaTagsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_HomePageTitle() As String
            Get
                Return Me.hP_HomePageTitleField
            End Get
            Set
                Me.hP_HomePageTitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_OtherPagesTitle() As String
            Get
                Return Me.hP_OtherPagesTitleField
            End Get
            Set
                Me.hP_OtherPagesTitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_OverlayBanner() As Integer
            Get
                Return Me.hP_OverlayBannerField
            End Get
            Set
                Me.hP_OverlayBannerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HP_NumProperties() As Integer
            Get
                Return Me.hP_NumPropertiesField
            End Get
            Set
                ' Setting this leaves NumProps unchanged.
                Me.hP_NumPropertiesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DemoMode() As Boolean
            Get
                Return Me.demoModeField
            End Get
            Set
                Me.demoModeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SEOPackage() As Boolean
            Get
                Return Me.sEOPackageField
            End Get
            Set
                Me.sEOPackageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OwnerAccessLevel() As sOwnerAccessLevel
            Get
                Return Me.ownerAccessLevelField
            End Get
            Set
                ' Assigning Nothing clears the link, and the serializer then leaves the element
                ' out.
                Me.ownerAccessLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnableAuditing() As Boolean
            Get
                Return Me.enableAuditingField
            End Get
            Set
                Me.enableAuditingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccessControl() As sAccessControl
            Get
                Return Me.accessControlField
            End Get
            Set
                ' Setting Nothing detaches the permissions. The flags in the previous object are
                ' not reset, so any other holder of that object still sees them.
                Me.accessControlField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShowOldAgentModule() As Boolean
            Get
                Return Me.showOldAgentModuleField
            End Get
            Set
                Me.showOldAgentModuleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AllowCRSDirectAgentBookings() As Boolean
            Get
                Return Me.allowCRSDirectAgentBookingsField
            End Get
            Set
                Me.allowCRSDirectAgentBookingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AllowCylavioBookings() As Boolean
            Get
                Return Me.allowCylavioBookingsField
            End Get
            Set
                Me.allowCylavioBookingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AllowOwnersToSeeOwnerBookingAmount() As Boolean
            Get
                Return Me.allowOwnersToSeeOwnerBookingAmountField
            End Get
            Set
                Me.allowOwnersToSeeOwnerBookingAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SupersiteAgentOnly() As Boolean
            Get
                Return Me.supersiteAgentOnlyField
            End Get
            Set
                Me.supersiteAgentOnlyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KGSAgent() As Boolean
            Get
                Return Me.kGSAgentField
            End Get
            Set
                Me.kGSAgentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AppleApp() As Boolean
            Get
                Return Me.appleAppField
            End Get
            Set
                Me.appleAppField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AppleAppTrialMode() As Boolean
            Get
                Return Me.appleAppTrialModeField
            End Get
            Set
                Me.appleAppTrialModeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RentPaymentCustomer() As Boolean
            Get
                Return Me.rentPaymentCustomerField
            End Get
            Set
                Me.rentPaymentCustomerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShowCCDetails() As Boolean
            Get
                Return Me.showCCDetailsField
            End Get
            Set
                Me.showCCDetailsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsCylavioAdmin() As Boolean
            Get
                Return Me.isCylavioAdminField
            End Get
            Set
                Me.isCylavioAdminField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RentalExchangeEnabled() As Boolean
            Get
                Return Me.rentalExchangeEnabledField
            End Get
            Set
                Me.rentalExchangeEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BingMapsKey() As String
            Get
                Return Me.bingMapsKeyField
            End Get
            Set
                Me.bingMapsKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AOAEnabed() As Boolean
            Get
                Return Me.aOAEnabedField
            End Get
            Set
                ' Reads and writes the same field as AOAEnabed on the XML side, with no link to
                ' HasMerchantAccount or the module flags below.
                Me.aOAEnabedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HasMerchantAccount() As Boolean
            Get
                Return Me.hasMerchantAccountField
            End Get
            Set
                Me.hasMerchantAccountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccountsModuleEnabled() As Boolean
            Get
                Return Me.accountsModuleEnabledField
            End Get
            Set
                Me.accountsModuleEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MCAccountsModuleEnabled() As Boolean
            Get
                Return Me.mCAccountsModuleEnabledField
            End Get
            Set
                Me.mCAccountsModuleEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MCHasVRPAccount() As Boolean
            Get
                Return Me.mCHasVRPAccountField
            End Get
            Set
                ' This is the last property of SecureUsers, so its element is written last. New
                ' properties added after it keep the existing element order unchanged.
                Me.mCHasVRPAccountField = value
            End Set
        End Property
    End Class
    
End Namespace
