' Stands in for the Cylavio web service: the result and parameter types of its operations, in the XML
' shape 001_PelveNex's proxy classes read (element names are the member names, in the namespace each
' proxy class names).
Imports System.Xml.Serialization

''' <summary>
''' A staff user's permissions (SecureTrack). The flags after Locked are also columns of the
''' AccessControl table, read by name.
''' </summary>
<XmlType([Namespace]:="https://secure.cylavio.com/WebServices")>
Public Class sAccessControl
    Public EnableAccessControl As Boolean
    Public Administrator As Boolean
    Public UserID As Integer
    Public Description As String
    Public Locked As Boolean
    Public AddNewProperty As Boolean
    Public DeleteProperty As Boolean
    Public AccessCRS As Boolean
    Public GoToDashboardOnLogon As Boolean
    Public AllowOnlineEdition As Boolean
    Public AllowPhoneEdition As Boolean
    Public AllowVoidingOfChecks As Boolean
    Public WS_TMA As Boolean
    Public WS_Themes As Boolean
    Public WS_HomepageTopParagraph As Boolean
    Public WS_HomePageBottomParagraph As Boolean
    Public WS_MCServicesPage As Boolean
    Public WS_ContactForm As Boolean
    Public WS_Testimonials As Boolean
    Public WS_CustomWebPages As Boolean
    Public WS_SearchEngineOptimization As Boolean
    Public WS_DomainNames As Boolean
    Public WS_GeneralSettings As Boolean
    Public WS_WebImageLibrary As Boolean
    Public WS_WebAnalytics As Boolean
    Public WS_ViewWebEnquiries As Boolean
    Public WS_PropertySortOrder As Boolean
    Public WS_Descriptions As Boolean
    Public WS_CommunityDescription As Boolean
    Public WS_ImageGallery As Boolean
    Public WS_TitleAndBulletPoints As Boolean
    Public WS_DisplayOptions As Boolean
    Public WS_MediaPlayerSettings As Boolean
    Public WS_360Tour As Boolean
    Public WS_Video As Boolean
    Public WS_EmbedHTMLCodes As Boolean
    Public PD_TMA As Boolean
    Public PD_PropertyNameLocation As Boolean
    Public PD_PropertyFeatures As Boolean
    Public MC_TMA As Boolean
    Public MC_Dashboard As Boolean
    Public MC_ManageOwners As Boolean
    Public MC_BookingsSchedule As Boolean
    Public MC_BookingsList As Boolean
    Public MC_CleaningSchedule As Boolean
    Public MC_SalesTouristTaxReports As Boolean
    Public MC_Inventories As Boolean
    Public MC_ScheduleReminders As Boolean
    Public MC_Contacts As Boolean
    Public MC_CreditCardProcessing As Boolean
    Public MC_MCSpecificPropertyDetails As Boolean
    Public MC_WorksOrders As Boolean
    Public MC_BillPaymentAssets As Boolean
    Public MC_GeneralSettings As Boolean
    Public MC_Reporting As Boolean
    Public MC_CopyDataLocally As Boolean
    Public MC_NewsLettersTemplates As Boolean
    Public MC_BookingAgents As Boolean
    Public MC_OwnerAccount As Boolean
    Public MC_RecurringPayments As Boolean
    Public MC_ProcessCleans As Boolean
    Public MC_FinalizeMonth As Boolean
    Public BM_TMA As Boolean
    Public BM_ViewMCOwnerRates As Boolean
    Public QM_TMA As Boolean
    Public QM_GetQuote As Boolean
    Public QM_QuoteSettings As Boolean
    Public QM_EditRates As Boolean
    Public QM_CartSettings As Boolean
    Public QM_ViewSavedQuotes As Boolean
    Public UA_CreateNewOwner As Boolean
    Public UA_UserChangeTracking As Boolean
    Public UA_EditAccountDetails As Boolean
    Public UA_IPRestrictions As Boolean
    Public UA_CreditCardDetails As Boolean
End Class

<XmlType([Namespace]:="https://secure.cylavio.com/WebServices")>
Public Class sOwnerAccessLevel
    Public AllowWebControl As Boolean
    Public AllowPropertyDetails As Boolean
    Public AllowBookingsManager As Boolean
    Public AllowQuotesManager As Boolean
End Class

<XmlType([Namespace]:="https://secure.cylavio.com/WebServices")>
Public Class sTwilioSettings
    Public Active As Boolean
    Public AccountSID As String
    Public AuthToken As String
    Public GuestPhoneNumber As String
    Public StaffPhoneNumber As String
End Class

Public Enum enumCylavioVersion
    FullMC
    SelfManaged
    Managed
    NotManagedAndNotMC
End Enum

Public Enum enumVersion
    Standard
    Premium
    Ultimate
End Enum

<XmlType([Namespace]:="https://secure.cylavio.com/WebServices")>
Public Class SecureVersionDetails
    Public CylavioVersion As enumCylavioVersion
    Public MCVersionExpiryDate As Date
    Public CurrentPropertyCount As Integer
    Public MaxProperties As Integer
    Public Version As enumVersion
End Class

''' <summary>
''' The account record Logon returns. ID 0 is the refusal the client expects for a wrong user name
''' or password.
''' </summary>
<XmlType([Namespace]:="https://secure.cylavio.com/WebServices")>
Public Class SecureUsers
    Public ID As Integer
    Public TwilioSettings As sTwilioSettings
    Public MC As Boolean
    Public DateAdded As Date
    Public VersionDetails As SecureVersionDetails
    Public LastLogonDate As Date
    Public MCCompanyName As String
    Public UserTable As DataSet
    Public IsUserManaged As Boolean
    Public MCUserID As Integer
    Public MCAddress As DataSet
    Public Title As String
    Public FirstName As String
    Public LastName As String
    Public Address1 As String
    Public Address2 As String
    Public City As String
    Public State As String
    Public County As String
    Public Country As String
    Public ZipCode As String
    Public Email As String
    Public Telephone As String
    Public UserName As String
    Public Locked As Boolean
    Public Website As String
    Public NumProps As Integer
    Public DemoMode As Boolean
    Public OwnerAccessLevel As sOwnerAccessLevel
    Public AccessControl As sAccessControl
    Public MCCreditCards As DataSet
    Public AllowCylavioBookings As Boolean
    Public EnableAuditing As Boolean
    Public ShowOldAgentModule As Boolean
    Public IsCylavioAdmin As Boolean
    Public RentalExchangeEnabled As Boolean
    Public AOAEnabed As Boolean
    Public SupersiteAgentOnly As Boolean
    Public HasSupersiteAgents As Boolean
    Public MapURL As String
End Class

Public Enum BackupProcess
    Users
    Properties
    Bookings
    Contacts
    Cleans
    WorksOrders
    Schedule
    CreditCardPayments
    Escrow
    EscrowCategories
    EscrowLastMonthEnd
    Inventory
    Invoices
    Assets
    PropertyComments
End Enum

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucCurrency
    Public C1Symbol As String
    Public C1Name As String
    Public C1Code As String
End Class

#Region "Report sources"

''' <summary>
''' The tax a Schedule A report adds up.
''' </summary>
<XmlType([Namespace]:="http://cylavio.net/")>
Public Enum enumTaxType
    SalesTax
    TouristTax
    OtherTax
End Enum

''' <summary>
''' The balance the owner payments are worked out from: at the last finalized month end, or today.
''' </summary>
<XmlType([Namespace]:="http://cylavio.net/")>
Public Enum eBalanceToGet
    LastClosedMonth
    Today
End Enum

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucMCContactDetails
    Public EmailAddress As String
    Public Telephone As String
    Public FullName As String
    Public FirstName As String
    Public LastName As String
    Public CompanyName As String
    Public Address As String
    Public DefaultDomainName As String
End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucScheduleA
    Public ds As DataSet
    Public TotalTaxCollected As Decimal
    Public CollectionAllowance As Decimal
    Public TotalTaxDue As Decimal
    Public TouristTaxRate As Decimal
    Public MCDetails As strucMCContactDetails
End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucEscrowAccount
    Public Balance As Decimal
    Public OpeningBalance As Decimal
    Public EndingBalance As Decimal
    Public MonthEndDate As Date
    Public EscrowAccount As DataSet
    Public ErrorMessage As String
    Public AnnualReportStartDate As Date
    Public AnnualReportEndDate As Date
    Public ShowAmountToOwnerOnStatement As Boolean
End Class

#End Region
