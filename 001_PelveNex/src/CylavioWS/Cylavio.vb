' Declares Cylavio, a SOAP client proxy derived from SoapHttpClientProtocol and tied by attribute
' to the binding named CylavioSoap, so its requests travel as SOAP messages over HTTP through the
' inherited invoke machinery. This part of the partial class holds only state. Each remote
' operation gets a private SendOrPostCallback field named after it plus OperationCompleted, and
' public events named after an operation plus Completed give callers something to subscribe to.
' The fields start as Nothing, and because they are private only members of Cylavio, in any of its
' partial declarations, can assign them or pass them on. The attributes mark the class as
' tool-generated, make the debugger step over it and keep the designer in code view.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CylavioSoap", [Namespace]:="http://cylavio.net/")>  _
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts as Nothing and stays that way until code in this class assigns it.
        ''' SendOrPostCallback is the delegate shape Sub(state As Object) that
        ''' SynchronizationContext.Post, SynchronizationContext.Send and AsyncOperation.Post accept,
        ''' so a method stored here receives one Object and runs on whatever thread the chosen
        ''' context picks. The name shares the GetGuestPayments prefix with the
        ''' GetGuestPaymentsCompleted event further down, and the rest of the list follows the same
        ''' naming convention.
        ''' </summary>
        Private GetGuestPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like every field in this list it is an instance field, not Shared, so each Cylavio
        ''' object carries its own copy. Assigning a callback on one proxy leaves the same field on
        ''' every other proxy at Nothing, and the stored delegate becomes collectable along with the
        ''' proxy that holds it.
        ''' </summary>
        Private GetBalanceDueWeeksOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegates are immutable references. Once the value in this field has been handed
        ''' somewhere else, a later reassignment of the field does not change the copy already
        ''' handed out; only readers that fetch the field afterwards see the new delegate.
        ''' </summary>
        Private GetMCAllowOwnerToEditDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Invoking a SendOrPostCallback that is still Nothing throws NullReferenceException. Any
        ''' member that calls this delegate directly must therefore assign it first or test it with
        ''' Is Nothing, and passing Nothing onward only works where the receiving API accepts a
        ''' missing callback.
        ''' </summary>
        Private GetPropertyDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic identifiers ignore case, so WEBGetRatesOperationCompleted and
        ''' WebGetRatesOperationCompleted name the same member. A second field that differs from
        ''' this one only in letter case is a duplicate declaration and will not build.
        ''' </summary>
        Private WEBGetRatesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The state argument arrives typed as Object, so a method stored here must cast it back
        ''' with DirectCast or CType before use. A cast to the wrong type raises
        ''' InvalidCastException inside the callback, on the thread that runs it rather than on the
        ''' thread that started the work.
        ''' </summary>
        Private GetWebSiteThemesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Reads and writes of a reference-typed field such as this one are atomic in .NET, so a
        ''' concurrent reader sees either Nothing or a whole delegate, never a half-written value.
        ''' Nothing here orders two threads that both find Nothing and both assign, so the last
        ''' write wins.
        ''' </summary>
        Private GetWebSiteThemeSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SaveWebSiteThemeSettingsDS and SaveWebSiteThemeSettings, on the next field, are two
        ''' independent members. Storing or replacing a delegate in one leaves the other untouched,
        ''' so a change meant for both operations has to be made to both fields.
        ''' </summary>
        Private SaveWebSiteThemeSettingsDSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs by prefix with SaveWebSiteThemeSettingsCompleted. The DS variant above has its own
        ''' event, SaveWebSiteThemeSettingsDSCompleted, so a subscriber interested in both saves
        ''' must attach to both events.
        ''' </summary>
        Private SaveWebSiteThemeSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetHomePageTopParagraphOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SaveHomePageTopParagraph and SaveHomePageBottomParagraph, a few fields down, differ only
        ''' in Top and Bottom. The compiler treats them as unrelated, so a rename or
        ''' search-and-replace on one stem has to be checked against the other.
        ''' </summary>
        Private SaveHomePageTopParagraphOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetHomePageBottomParagraphOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveHomePageBottomParagraphOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' With SynchronizationContext.Post the stored method is queued and runs later, after the
        ''' posting code has moved on; with Send the poster blocks until the method returns. Which
        ''' of the two applies depends on the code that hands this delegate over, not on the field
        ''' itself.
        ''' </summary>
        Private GetAboutUsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveAboutUsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContactFormOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The field is declared without New, so constructing a Cylavio allocates no delegate for
        ''' it. The runtime zeroes the object's memory, which is why every callback here reads as
        ''' Nothing without any initialisation code.
        ''' </summary>
        Private SaveContactFormOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCRequestsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCApproveOrDenyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCRequestApprovalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A field of a delegate type can hold a combined delegate built with [Delegate].Combine.
        ''' One invocation then calls every target in the order they were combined, and an exception
        ''' in an early target skips the remaining ones.
        ''' </summary>
        Private IsUserMCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTestimonialsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic relaxed delegate conversion lets AddressOf point at a Sub with no
        ''' parameters when assigning to a SendOrPostCallback. Such a method simply never sees the
        ''' state object, which suits callbacks that only need to know they ran.
        ''' </summary>
        Private SaveTestimonialsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The trailing 2 is part of the identifier, and the code attaches no ordering or version
        ''' meaning to it. This field pairs by name only with GeoCode2Completed.
        ''' </summary>
        Private GeoCode2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletePropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendWOEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwnerContactDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A lambda stored here that captures local variables keeps those variables alive, in a
        ''' closure object, for as long as the delegate is referenced. That lifetime is tied to this
        ''' proxy until the field is reassigned.
        ''' </summary>
        Private SaveUserDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteDescriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SaveDescriptions and SaveDescription, on the next field, differ only by the final s, yet
        ''' they are separate fields with separate events. A whole-word search for one name will not
        ''' find the other, which matters when renaming.
        ''' </summary>
        Private SaveDescriptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveDescriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDescriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddDescriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDescriptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DeleteImage and DeleteImageLibraryImage, on the next field, share a prefix, but a prefix
        ''' match does not link members in Visual Basic. A callback assigned to one is never reached
        ''' through the other.
        ''' </summary>
        Private DeleteImageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteImageLibraryImageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveWebImageDescriptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveImagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetImageListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetImageLibraryListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A delegate built from an instance method keeps that method's object reachable, so
        ''' storing such a delegate here ties the target's lifetime to this proxy. A delegate built
        ''' from a Shared method holds no object and adds no such tie.
        ''' </summary>
        Private UploadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyCountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' On a 64-bit process each SendOrPostCallback field costs 8 bytes of reference even while
        ''' it is Nothing. The 594 callback fields declared from GetGuestPayments to
        ''' QBExport_Invoices add 594 × 8 = 4752 bytes to every Cylavio instance, or 2376 bytes on
        ''' 32-bit.
        ''' </summary>
        Private AddNewPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetApprovedUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCAndSupplierPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAuthorisedMCsPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetPropertyList2 and GetPropertyList, declared much further down, are separate members
        ''' with separate events. The 2 sets no order between them, and assigning one leaves the
        ''' other at Nothing.
        ''' </summary>
        Private GetPropertyList2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetGooglePropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyListSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lowercase first letter changes nothing in Visual Basic: code may write
        ''' GetBookingFormNameOperationCompleted and still bind to this field. The matching event
        ''' keeps the lowercase start as getBookingFormNameCompleted.
        ''' </summary>
        Private getBookingFormNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EmptyFunctionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' WebGetQuotesOperationCompleted and GetQuoteOperationCompleted, a few fields down, are
        ''' distinct members despite the shared word. Neither name is a case variant of the other,
        ''' so both can exist, and each pairs with its own Completed event.
        ''' </summary>
        Private WebGetQuotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetExchangeRateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The private modifier hides this field from callers, but reflection and the debugger's
        ''' watch windows can still read it. DebuggerStepThrough on the class affects only stepping,
        ''' not inspection of field values.
        ''' </summary>
        Private CalcPoolHeatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyRateSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserRelationshipToPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRateSetWeeklyDailyMonthyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A method posted through a Windows Forms or WPF context runs on that UI thread and can
        ''' touch controls directly. Posted through the default SynchronizationContext, it runs on a
        ''' thread-pool thread and must marshal any UI access itself.
        ''' </summary>
        Private CheckAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCSaveCleaningCostsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EscrowProcessCleansOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCleansToAssignEscrowOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SaveEscrowCategories here and GetEscrowCategories further down use the same noun but are
        ''' separate callbacks. Setting one as part of a save does not prepare the other for a later
        ''' read.
        ''' </summary>
        Private SaveEscrowCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwnerAccountPropertyListToEmailAllOwnersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEscrowLastMonthEndOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebGetRecurringEscrowPaymentsPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetRecurringEscrowPaymentsLog and GetRecurringEscrowPayments, on the next field, share a
        ''' long prefix; the Log suffix makes them separate members. A delegate assigned to one is
        ''' never reached through the other field or its event.
        ''' </summary>
        Private GetRecurringEscrowPaymentsLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRecurringEscrowPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEscrowAddPaymentDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEscrowReportHeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCLogoURLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEscrowAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEscrowAnnualAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Any exception thrown by a method stored here surfaces wherever the delegate is invoked.
        ''' When that happens through SynchronizationContext.Post, the exception arises later on the
        ''' context's thread, not in the code that posted it.
        ''' </summary>
        Private AutoProcessRecurringChargesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EscrowProcessRecurringPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EscrowAddPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EscrowAddPaymentToAllPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EscrowAddRecurringPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Here Web is a suffix, while WebEscrowUpdateRecurringPayment a few fields down uses it as
        ''' a prefix. Both are just parts of identifiers, and EscrowUpdateTransactionsWeb stays
        ''' separate from EscrowUpdateTransactions on the next field.
        ''' </summary>
        Private EscrowUpdateTransactionsWebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EscrowUpdateTransactionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Independent of EscrowUpdateRecurringPaymentOperationCompleted further down. The two hold
        ''' separate delegates and pair with separate events,
        ''' WebEscrowUpdateRecurringPaymentCompleted and EscrowUpdateRecurringPaymentCompleted.
        ''' </summary>
        Private WebEscrowUpdateRecurringPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebAddEscrowRecurringPaymentsPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebUpdateEscrowRecurringPaymentsPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebDeleteEscrowRecurringPaymentsPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EscrowUpdateRecurringPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EscrowDeleteTransactionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EscrowDeleteRecurringPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Because Cylavio is Partial, this field is visible to every partial declaration of the
        ''' class. Declaring another member named SaveMCSettingsOperationCompleted in any of them,
        ''' in any letter case, is a duplicate-name error.
        ''' </summary>
        Private SaveMCSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwnerMinimumEscrowBalanceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetMCSettings and SaveMCSettings, a few fields above, are a read and a write under
        ''' separate callbacks. Assigning either field does nothing to the other, so each stays
        ''' Nothing until its own code runs.
        ''' </summary>
        Private GetMCSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDefaultCleanerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContactsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteContactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContactSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetStaffMembersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContactCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContactSubCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AddContact, SaveContacts and SaveContact each hold their own independent callback. Each
        ''' has its own Nothing default and its own lifetime.
        ''' </summary>
        Private AddContactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveContactsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveContactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwnerDateAddedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendReportToMCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDomainNamesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddDomainNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteDomainNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDomainNameAsDefaultOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetBooking, GetBookings further down and iPhoneGetBookings are three different fields.
        ''' The naming similarity does not link them, and none is derived from another.
        ''' </summary>
        Private GetBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCBookingScheduleAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAuthorisedMCsBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFutureBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAOADesciptionFromIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDashboardScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A lowercase first letter is legal, and since Visual Basic ignores case,
        ''' IPhoneGetBookingsOperationCompleted refers to this same field. The paired event keeps
        ''' the lowercase start as iPhoneGetBookingsCompleted.
        ''' </summary>
        Private iPhoneGetBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private iPhoneGetCleansOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCCreditCardListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveMCCreditCardListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CheckRateBandClash here and RateBandClash much further down are two members whose names
        ''' overlap in their tail. Neither binds to the other, so a handler wired to one operation's
        ''' event sees nothing from the other.
        ''' </summary>
        Private CheckRateBandClashOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddBlackoutDatesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Declared exactly like its neighbours: an instance delegate field that is Nothing until
        ''' assigned. The name carries no special behaviour, and the matching event is
        ''' TestDateCompleted.
        ''' </summary>
        Private TestDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertQuoteToBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DeleteQuote2 and DeleteQuote, declared later, are separate callbacks. A handler wired
        ''' for one is not reached through the other, so if either may be used, both need handling.
        ''' </summary>
        Private DeleteQuote2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddQuoteOrBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Digits inside an identifier, as in ProcessAllBack2BacksTemp, are ordinary characters.
        ''' Only a leading digit is forbidden in Visual Basic, which this name avoids.
        ''' </summary>
        Private ProcessAllBack2BacksTempOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddWorksOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebSaveWorksOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' PhoneSaveWorksOrders sits between WebSaveWorksOrders and SaveWorksOrders, and the three
        ''' are separate fields. Each must be assigned on its own, and each pairs with its own
        ''' Completed event.
        ''' </summary>
        Private PhoneSaveWorksOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveWorksOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingEscrowPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddWOToEscrowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteWorksOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetWorksOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CutBookingsFromSchedulerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MoveBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Separate from WEBSavePropertyDetailsOperationCompleted a few fields down. The DS suffix
        ''' and the WEB prefix make two unrelated identifiers, each paired with its own event of the
        ''' same prefix.
        ''' </summary>
        Private SavePropertyDetailsDSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WEBSaveRatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WEBSaveQuoteOptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WEBSaveQuoteOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WEBSavePropertyDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTaxRatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMediaPlayersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WEBGetQuoteOptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCurrencyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCurrenciesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetGuestPaymentsAndBalanceDateInfo is a different member from GetGuestPayments at the
        ''' top of the list. A longer name that starts with another name's text is still a wholly
        ''' separate identifier.
        ''' </summary>
        Private GetGuestPaymentsAndBalanceDateInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The underscore inside Report_BookedAdditions is an ordinary identifier character. Visual
        ''' Basic treats an underscore as line continuation only when it follows whitespace and ends
        ''' the line, so names like this need no escaping.
        ''' </summary>
        Private Report_BookedAdditionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_HotelLicensesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_PaymentsDueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_EmptyPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_OccupiedPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_RefundsDueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwnerAccountBalanceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_OwnerPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_DeparturesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_DeparturesAndCleansOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_CommissionsReportOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The trailing digit belongs to the identifier, as with Report_ArrivalReport2 further
        ''' down. Visual Basic gives it no overload or numbering meaning.
        ''' </summary>
        Private Report_CleaningReport2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_ExpectedArrivalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_ArrivalsPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_AgentBookingSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_OccupancyReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_OwnerAccountGlobalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Type.GetField matches names with case sensitivity unless BindingFlags.IgnoreCase is
        ''' given. Reflection code must therefore spell this getCustomReportDataOperationCompleted,
        ''' and pass BindingFlags.NonPublic Or BindingFlags.Instance to see a private instance
        ''' field.
        ''' </summary>
        Private getCustomReportDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetNextGuestArrivalDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private URLEncodeStringOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyListForBatchInvoicesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDefaultInvoiceAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ClearDefaultInvoiceAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetBillPayments and SaveBillPayments, next, hold separate delegates even though they
        ''' name the same data. A change to one field's lifetime or target needs the same change on
        ''' the other if both are meant to behave alike.
        ''' </summary>
        Private GetBillPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBillPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateInvoiceBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteInvoiceScanOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteBillPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateBillPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddInvoiceBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddBillPaymentOrAssetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDashboardOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyCommentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddPropertyCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletePropertyCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePropertyCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsUserManagedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNewTaxLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPartyMembersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SavePartyMembersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Fields are not ReadOnly, so code in the class may replace a callback at any time, not
        ''' only in a constructor. A delegate already passed elsewhere keeps its old target after
        ''' such a replacement.
        ''' </summary>
        Private DeletePartyMemberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddPartyMemberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePartyMemberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetGlobalQuoteSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveGlobalQuoteSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveGlobalQuoteSettingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOnlineBookingSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveOnlineBookingSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebSaveOnlineBookingSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SavePaidByTOOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCAllBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like the others, GetVersionOperationCompleted is a private member of this class. Outside
        ''' code can neither read nor set it, and it has no link to any assembly version.
        ''' </summary>
        Private GetVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwnerPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTermsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckIfTermsAssignedToPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveTermsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebSaveTermsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteTermsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddTermsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Shares the Get prefix and the OperationCompleted suffix with most members here, and
        ''' otherwise stands alone. GetIPAddress has no other field or event that builds on its
        ''' name.
        ''' </summary>
        Private GetIPAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInventoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteInventoryItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveInventoryItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebSaveInventoryItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNewInventoryItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WEBGetMCCCCurrencyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WEBSaveMCCCCurrencyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebGetContactSubCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwnerDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DoesOwnerDetailConflictOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OwnerResetPassword and MCResetPassword, on the next field, share their tail but differ
        ''' in prefix. They hold separate callbacks and pair with separate events.
        ''' </summary>
        Private OwnerResetPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCResetPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCRemoveOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveMCOwnerDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddTaxToEscrowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddAllTaxDetailsToEscrowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetScheduleATaxRegionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetScheduleAReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTaxLabelsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTaxNamesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveTaxLabelsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTaxReportDateMethodOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCTaxReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingRequirementsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBookingRequirementsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCleanTypesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCleanersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCleansOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddCleanOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCleansOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCleanOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteCleanOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCDeleteCCPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCAddCCCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Declared with the same modifiers as the rest, so it follows the same rules: Private, per
        ''' instance, Nothing until assigned, and paired by name with DummyCompleted.
        ''' </summary>
        Private DummyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCAuthCCPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCApprovePaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AssignCCPaymentToEscrowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddGuestPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveGuestPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveGuestPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteGuestPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCardPercentageFromCCPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCRefundPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCDeclinePaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SaveCCPayments and GetCCPayments, on the next field, are a write and a read held apart.
        ''' The fields have no ordering rule between them; any order of use comes from the code that
        ''' reads them.
        ''' </summary>
        Private SaveCCPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCCPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetEscrowMonthEndOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEscrowCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCGetCleaningCostsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCRSImageListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CRSRejectBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCRequestCRSBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCylavioBookingsListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CRSAgentGetConfirmedBookingListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCylavioBookingsListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyClassesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCommunityListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddBookingCategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBookingCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteBookingCategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDefaultBookingCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveDefaultBookingCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDefaultBookingCategoryIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyTemplateListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ResetDescriptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportDescriptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCustomWebPagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddCustomWebPageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCustomWebPagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCustomWebPageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteCustomWebPageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetBookingScheduleViewDays and SetBookingScheduleViewDays, next, differ only in Get and
        ''' Set. They are not a Visual Basic property pair, just two independent delegate fields.
        ''' </summary>
        Private GetBookingScheduleViewDaysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetBookingScheduleViewDaysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingAgentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContactsAgentsOnlyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ApprovePendingAgentBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeletePendingAgentBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DoesBookingAgentUsernameExistOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBookingAgentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBookingAgentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AgentLogonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AgentRequiresBookingApprovalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ImportUpdateBookings opens a run of Import-prefixed fields. Each import name has its own
        ''' callback, so a delegate meant for several imports has to be stored in each field
        ''' separately.
        ''' </summary>
        Private ImportUpdateBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportPropertyPlusBookingCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportRalletraBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportGenericSpreadsheetBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportPropertyPlusBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportGenericSpreadsheetContactsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportLiveRezBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserIDFromUserNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyIDFromMCPropertyNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportPropertyPlusVendorsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContactIDFromFileAsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportPropertyPlusPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertPropertyNamesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportGenericSpreadsheetPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateGenericSpreadsheetPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportPropertyDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportOwnerDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportPropertyPlusPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserWebsitePropertyIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Another lowercase start; the paired event is getWebsiteSearchGridCompleted.
        ''' GetUserWebsitePropertyList2, two fields down, is unrelated despite the shared Website
        ''' wording.
        ''' </summary>
        Private getWebsiteSearchGridOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserWebsitePropertyList2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyDescriptionKeyElementsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetWebsitePropertyDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyAvailabilityListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDomainNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCFromPropertyIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCManagesPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UserHasRightsOverPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEnquiriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteEnquiryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteQuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQuotesOrPendingAgentBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSavedQuotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveQuotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveQuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BookingDatesClashOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RateBandClashOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MCConvertOldRateBandsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCPropertyRatesAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveMCPropertyRatesAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveMCPropertyRatesAssignmentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRateBandsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddRateBandOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SaveMCRateBand and SaveMCRateBands, on the next field, differ by a final s and are
        ''' independent. The same pattern recurs across the list, for example SaveCurrencyConversion
        ''' and SaveCurrencyConversions.
        ''' </summary>
        Private SaveMCRateBandOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveMCRateBandsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteRateBandOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRateSetsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CopyRateSetBandsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteRateSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateRateSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddRateSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckIfRateSetUsedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_MonthEndSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_MCRatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_FullPaymentDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_ArrivalReport2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_BookingReport1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_BookingDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_RalletraNetRateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_RalletraAgentOweRalletraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_BookingReportByAgentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_PoolHeatOnOffOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_BookingsPaymentsSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCurrencyConversionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SetDefaultCurrencyConversion shares the SetDefault prefix with SetDefaultInvoiceAccount
        ''' and SetDefaultQuoteTemplate. They are three unrelated fields, and none is reached by
        ''' assigning another.
        ''' </summary>
        Private SetDefaultCurrencyConversionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddCurrencyConversionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteCurrencyConversionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCurrencyConversionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCurrencyConversionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllCurrenciesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetHAPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveHAPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEmbedCodesIncludeHTMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveEmbedCodesIncludeHTMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPLBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SavePLBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateBrilenorRandomBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTwilioSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveTwilioSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVoicemailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MarkVoicemailAsListenedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveVoicemailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteVoicemailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AutoAllocatePropertiesToAgentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReportBookingsMadeByAgentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReportBookingsMadeForSupplierOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBookingsMadeForSuppliersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveSupersiteAgentSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPlainTextDescriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SavePlainTextDescriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNewDescriptionSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDescriptionSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDescriptionSetNamesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDescriptionSet sits between GetDescriptionSetNames and GetDescriptionSets, and the
        ''' three names nest inside one another. Tools that match on prefix will list all three, but
        ''' the compiler binds only the exact name.
        ''' </summary>
        Private GetDescriptionSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDescriptionSetsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CopyDescriptionSetForAgentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSuperSiteAgentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingAgentPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSupplierPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSupplierListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingAgentListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAddAgentPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddAgentPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteAgentPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveAgentPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBrandedLogoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyTypesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SavePropertyLocationDSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SavePropertyLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyWebDisplayOptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SavePropertyWebDisplayOptionsDSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SavePropertyWebDisplayOptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetStaffNamesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingsAuditOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCleansAuditOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetWOAuditOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwnerAccountAuditOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLogonAuditOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCCFormSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCCFormSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SaveCCFormSettings and SaveCCFormSetting are plural and singular neighbours with
        ''' separate fields and events. Renaming one with a substring replace would also rewrite the
        ''' other.
        ''' </summary>
        Private SaveCCFormSettingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCCEmailTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCCEmailTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyNameFromPropertyIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetWebSEOOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveWebSEOOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetWebGeneralSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveWebGeneralSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetWebAdvancedSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TwilioTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveWebAdvancedSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwnerPMVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The underscore separates GetQuoteAdditions_Property from GetQuoteAdditions further down.
        ''' They are two identifiers; Visual Basic treats the underscore neither as a separator nor
        ''' as a continuation here.
        ''' </summary>
        Private GetQuoteAdditions_PropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOptionalQuoteAdditionsForOnlineBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMandatoryQuoteAdditionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOptionalQuoteAdditionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyTaxRatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQASelectPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SaveQuoteAdditions_Property and SaveQuoteAdditions, several fields below, are separate
        ''' members. The _Property part is just part of the identifier.
        ''' </summary>
        Private SaveQuoteAdditions_PropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQuoteAdditionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQuoteAdditionsForFilterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QuoteAdditionCodeExistsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddQuoteAdditionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteQuoteAdditionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QASaveSelectedPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveQuoteAdditionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QAAddSelectedPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QADeleteSelectedPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveQuoteAdditionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookedQuoteAdditionsForBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SaveBookedQuoteAdditionsForBookingDS and SaveBookedQuoteAdditionsForBooking, on the next
        ''' field, follow the same DS-versus-plain split as the theme and property saves. Each holds
        ''' its own delegate.
        ''' </summary>
        Private SaveBookedQuoteAdditionsForBookingDSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBookedQuoteAdditionsForBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteBookedQuoteAdditionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddBookedQuoteAdditionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebAddBookingActionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingActionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEmailTemplateCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SendEmailTemplate is a different member from SaveEmailTemplate and from the plural
        ''' SaveEmailTemplates below it. Their names differ by a single word, so references deserve
        ''' a careful check when editing.
        ''' </summary>
        Private SendEmailTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDefaultQuoteTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEmailTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveEmailTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveEmailTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddEmailTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteEmailTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertySortMethodOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyWebsiteSortOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SavePropertyWebsiteSortOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCRSGlobalAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCRSHBBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsUserCylavioBookingAdminOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsUserAllowedCylavioBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsUserAllowedDirectAgentBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCRSEmailTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCRSEmailTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertiesAvailableForCylavioBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQuickPropertySetupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveQuickPropertySetupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportHBBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNewCylavioBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CRSGetApprovedMCsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteCylavioBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CRSNotifyMCsOfNewBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CRSConfirmBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CRSGetAdminPropertyDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotificationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotificationMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MarkNotificationMessageAsReadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingFinderBookingsListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VoidBillsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVoidBillDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBillPaymentVoidDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPaymentsDueToOwnerReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateBillsFromOwnerChecksAndDeductFromOwnerAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Digits may appear anywhere in a Visual Basic identifier except first, which is why this
        ''' name leads with Get. Save1099And1042OverrideAmounts and GetOwner1099Settings on nearby
        ''' fields follow the same rule and are independent of this field.
        ''' </summary>
        Private Get1099And1042ReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Save1099And1042OverrideAmountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwner1099SettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveOwner1099SettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Export_GuestPayments and View_GuestPayments, next, share the GuestPayments stem with
        ''' GetGuestPayments at the top of the list. All three are separate fields, and assigning
        ''' one never fills the others.
        ''' </summary>
        Private Export_GuestPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private View_GuestPaymentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AccountsModuleCreateNewBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AssignCCPaymentToBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAccountModuleSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAccountModuleSettingsStructureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveAccountModuleSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMoveAOABookingDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAOACategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveAOACategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddAOACategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteAOACategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyAOADetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingAOADetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ClearTentitiveBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ConfirmTentativeBooking, ConvertToTentativeBooking, ExpireTentativeBooking and
        ''' UpdateTentativeBookingExpiryDate each have their own field. Grouping by name has no
        ''' effect in code; each must be set on its own.
        ''' </summary>
        Private ConfirmTentativeBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertToTentativeBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExpireTentativeBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateTentativeBookingExpiryDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQuoteToBookingCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQuoteToBookingHTMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveQuoteToBookingHTMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendBalanceDueReminderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendBalanceDueRemindersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBalanceDueEmailSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBalanceDueEmailSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CopyWebsiteSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCountriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetGeneralRateSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveGeneralRateSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveGeneralRateSettingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDateBandInfoForAddBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetWebsiteLanguagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOccupancyReportsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AllowCCDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLocationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetWebsiteLocationListsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddWebsiteLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveWebsiteLocationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveWebsiteLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteWebsiteLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLocationListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUploadedImagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteUploadedImageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateUploadedImages and UpdateUploadedImage, on the next field, are the plural and
        ''' singular forms with separate callbacks. DeleteUploadedImage above is a third,
        ''' independent field.
        ''' </summary>
        Private UpdateUploadedImagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateUploadedImageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSEOReportsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetGuestReviewsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddGuestReviewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteGuestReviewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveGuestReviewsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveGuestReviewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBlogCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BlogCategoryContainEntriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteBlogCategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddBlogCategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBlogCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBlogCategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBlogEntriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteBlogEntryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddBlogEntryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBlogEntriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBlogEntryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBlogTextOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBlogTextOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsUserSupersiteAgentOnlyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetEmailTemplateHTML and SaveEmailTemplateHTML, next, are distinct from
        ''' GetEmailTemplates and SaveEmailTemplate earlier on. The HTML suffix creates new
        ''' identifiers rather than variants.
        ''' </summary>
        Private GetEmailTemplateHTMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveEmailTemplateHTMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQuoteTypesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveQuoteTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteQuoteTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddQuoteTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExportGuestContactDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNewItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNewsItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteNewsItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveNewsItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveNewsItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNewsHTMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetWebSearchGridKeyLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOldAndNewRateComparisonsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetChargeTaxOnSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveChargeTaxOnSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lowercase p in the middle is insignificant to Visual Basic, so
        ''' SavePricingUpgradeReportOperationCompleted names this same field. Its event is
        ''' SavepricingUpgradeReportCompleted.
        ''' </summary>
        Private SavepricingUpgradeReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBookingRateDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RecalculateBaseBookingFeeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CalculateCreditCardBookingFee, RecalculateBaseBookingFee and
        ''' GetBaseRateExTaxFromTotalIncTax sit together but hold separate delegates. Nothing in
        ''' these declarations computes a fee; they only store callbacks.
        ''' </summary>
        Private CalculateCreditCardBookingFeeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBaseRateExTaxFromTotalIncTaxOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendGuestConfirmationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EmailQuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CopyTaxableSettingsToAllPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveExtraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBookingBaseRatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveBookingBaseRateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Last of the callback fields. Keeping the pattern for any new member, a Private
        ''' SendOrPostCallback named after the operation plus OperationCompleted next to a Public
        ''' Event named after it plus Completed, keeps each pair findable by prefix.
        ''' </summary>
        Private QBExport_InvoicesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Boolean fields start False, so this one reads False until code in this class sets it.
        ''' Unlike the fields above it is not a delegate and has no matching event.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' RaiseEvent for this event can appear only inside Cylavio, in any of its partial parts;
        ''' outside code can only add or remove handlers. Raising it with no handlers attached does
        ''' nothing, because Visual Basic checks the hidden delegate for Nothing first.
        ''' </summary>
        Public Event GetGuestPaymentsCompleted As GetGuestPaymentsCompletedEventHandler
        
        ''' <summary>
        ''' Handlers run one after another in the order they were added, all on the thread that
        ''' raises the event. If one throws, later handlers are skipped and the exception passes
        ''' back to the code that raised it.
        ''' </summary>
        Public Event GetBalanceDueWeeksCompleted As GetBalanceDueWeeksCompletedEventHandler
        
        ''' <summary>
        ''' Adding the same handler twice makes it run twice per raise. RemoveHandler removes one
        ''' occurrence at a time, and removing a handler that was never added is silently ignored.
        ''' </summary>
        Public Event GetMCAllowOwnerToEditDetailsCompleted As GetMCAllowOwnerToEditDetailsCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic backs each event with a hidden private field named after it plus Event,
        ''' here GetPropertyDetailsCompletedEvent. A member with that name declared in any part of
        ''' the class collides with it.
        ''' </summary>
        Public Event GetPropertyDetailsCompleted As GetPropertyDetailsCompletedEventHandler
        
        ''' <summary>
        ''' To wire a handler with a Handles clause, declare the proxy variable WithEvents As
        ''' Cylavio and write Handles variable.WEBGetRatesCompleted. Otherwise use AddHandler with
        ''' AddressOf at run time.
        ''' </summary>
        Public Event WEBGetRatesCompleted As WEBGetRatesCompletedEventHandler
        
        ''' <summary>
        ''' The event's type is a named delegate, GetWebSiteThemesCompletedEventHandler, rather than
        ''' an inline parameter list, so Visual Basic creates no implicit delegate type for it.
        ''' Handlers must match that delegate's signature or be convertible to it.
        ''' </summary>
        Public Event GetWebSiteThemesCompleted As GetWebSiteThemesCompletedEventHandler
        
        Public Event GetWebSiteThemeSettingsCompleted As GetWebSiteThemeSettingsCompletedEventHandler
        
        ''' <summary>
        ''' Raising this event does not raise SaveWebSiteThemeSettingsCompleted on the next line,
        ''' and the reverse holds too. A form that reacts to either save must subscribe to both.
        ''' </summary>
        Public Event SaveWebSiteThemeSettingsDSCompleted As SaveWebSiteThemeSettingsDSCompletedEventHandler
        
        Public Event SaveWebSiteThemeSettingsCompleted As SaveWebSiteThemeSettingsCompletedEventHandler
        
        Public Event GetHomePageTopParagraphCompleted As GetHomePageTopParagraphCompletedEventHandler
        
        Public Event SaveHomePageTopParagraphCompleted As SaveHomePageTopParagraphCompletedEventHandler
        
        Public Event GetHomePageBottomParagraphCompleted As GetHomePageBottomParagraphCompletedEventHandler
        
        Public Event SaveHomePageBottomParagraphCompleted As SaveHomePageBottomParagraphCompletedEventHandler
        
        ''' <summary>
        ''' On a 64-bit process each event adds an 8-byte hidden delegate field. The 570 events from
        ''' GetGuestPaymentsCompleted to QBExport_InvoicesCompleted add 570 × 8 = 4560 bytes per
        ''' instance, on top of the callback fields, even when no handler is attached.
        ''' </summary>
        Public Event GetAboutUsCompleted As GetAboutUsCompletedEventHandler
        
        Public Event SaveAboutUsCompleted As SaveAboutUsCompletedEventHandler
        
        Public Event GetContactFormCompleted As GetContactFormCompletedEventHandler
        
        Public Event SaveContactFormCompleted As SaveContactFormCompletedEventHandler
        
        Public Event GetMCRequestsCompleted As GetMCRequestsCompletedEventHandler
        
        Public Event MCApproveOrDenyCompleted As MCApproveOrDenyCompletedEventHandler
        
        Public Event MCRequestApprovalCompleted As MCRequestApprovalCompletedEventHandler
        
        ''' <summary>
        ''' The proxy holds a reference to every attached handler, and through it to the handler's
        ''' object. A page or form subscribed here stays reachable as long as the proxy does, unless
        ''' the handler is removed with RemoveHandler.
        ''' </summary>
        Public Event IsUserMCCompleted As IsUserMCCompletedEventHandler
        
        Public Event GetTestimonialsCompleted As GetTestimonialsCompletedEventHandler
        
        Public Event SaveTestimonialsCompleted As SaveTestimonialsCompletedEventHandler
        
        Public Event GetSettingsCompleted As GetSettingsCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic relaxed delegate conversion lets a Sub with no parameters handle this
        ''' event, which suits handlers that only need to know it fired. Such a handler cannot read
        ''' the event arguments.
        ''' </summary>
        Public Event GeoCode2Completed As GeoCode2CompletedEventHandler
        
        Public Event DeletePropertyCompleted As DeletePropertyCompletedEventHandler
        
        Public Event SendWOEmailCompleted As SendWOEmailCompletedEventHandler
        
        Public Event GetOwnerContactDetailsCompleted As GetOwnerContactDetailsCompletedEventHandler
        
        Public Event SaveUserDetailsCompleted As SaveUserDetailsCompletedEventHandler
        
        Public Event DeleteDescriptionCompleted As DeleteDescriptionCompletedEventHandler
        
        Public Event SaveDescriptionsCompleted As SaveDescriptionsCompletedEventHandler
        
        Public Event SaveDescriptionCompleted As SaveDescriptionCompletedEventHandler
        
        Public Event GetDescriptionCompleted As GetDescriptionCompletedEventHandler
        
        Public Event AddDescriptionCompleted As AddDescriptionCompletedEventHandler
        
        ''' <summary>
        ''' A handler attached after the event has already been raised never sees that raise,
        ''' because an event keeps no record of past raises. Attach before starting whatever leads
        ''' to GetDescriptionsCompleted.
        ''' </summary>
        Public Event GetDescriptionsCompleted As GetDescriptionsCompletedEventHandler
        
        Public Event DeleteImageCompleted As DeleteImageCompletedEventHandler
        
        Public Event DeleteImageLibraryImageCompleted As DeleteImageLibraryImageCompletedEventHandler
        
        Public Event SaveWebImageDescriptionsCompleted As SaveWebImageDescriptionsCompletedEventHandler
        
        Public Event SaveImagesCompleted As SaveImagesCompletedEventHandler
        
        Public Event GetImageListCompleted As GetImageListCompletedEventHandler
        
        Public Event GetImageLibraryListCompleted As GetImageLibraryListCompletedEventHandler
        
        Public Event UploadFileCompleted As UploadFileCompletedEventHandler
        
        ''' <summary>
        ''' Events belong to the instance: a handler attached on one Cylavio object is never called
        ''' for a raise on another. Code that creates a fresh proxy for each call must attach its
        ''' handlers to each new one.
        ''' </summary>
        Public Event GetPropertyCountCompleted As GetPropertyCountCompletedEventHandler
        
        Public Event AddNewPropertyCompleted As AddNewPropertyCompletedEventHandler
        
        Public Event GetApprovedUsersCompleted As GetApprovedUsersCompletedEventHandler
        
        Public Event GetMCAndSupplierPropertyListCompleted As GetMCAndSupplierPropertyListCompletedEventHandler
        
        Public Event GetAuthorisedMCsPropertyListCompleted As GetAuthorisedMCsPropertyListCompletedEventHandler
        
        ''' <summary>
        ''' Separate from GetPropertyListCompleted, declared much later; subscribing to one does not
        ''' subscribe to the other.
        ''' </summary>
        Public Event GetPropertyList2Completed As GetPropertyList2CompletedEventHandler
        
        Public Event GetGooglePropertyListCompleted As GetGooglePropertyListCompletedEventHandler
        
        Public Event GetPropertyListSummaryCompleted As GetPropertyListSummaryCompletedEventHandler
        
        ''' <summary>
        ''' Handles and AddHandler references may spell this GetBookingFormNameCompleted and still
        ''' bind here, because Visual Basic ignores case. The hidden backing field,
        ''' getBookingFormNameCompletedEvent, follows the same rule.
        ''' </summary>
        Public Event getBookingFormNameCompleted As getBookingFormNameCompletedEventHandler
        
        Public Event EmptyFunctionCompleted As EmptyFunctionCompletedEventHandler
        
        Public Event WebGetQuotesCompleted As WebGetQuotesCompletedEventHandler
        
        Public Event GetTemplatesCompleted As GetTemplatesCompletedEventHandler
        
        Public Event GetExchangeRateCompleted As GetExchangeRateCompletedEventHandler
        
        ''' <summary>
        ''' A lambda attached with AddHandler can only be detached by passing the same delegate
        ''' instance to RemoveHandler. Writing the lambda a second time creates a different
        ''' delegate, so keep the first one in a variable if it must be removed.
        ''' </summary>
        Public Event GetQuoteCompleted As GetQuoteCompletedEventHandler
        
        Public Event CalcPoolHeatCompleted As CalcPoolHeatCompletedEventHandler
        
        Public Event GetPropertyRateSetCompleted As GetPropertyRateSetCompletedEventHandler
        
        ''' <summary>
        ''' Attaching a handler each time a page or form reloads, on a proxy that outlives the
        ''' reload, stacks duplicates. After three reloads the handler runs three times per raise.
        ''' </summary>
        Public Event GetUserRelationshipToPropertyCompleted As GetUserRelationshipToPropertyCompletedEventHandler
        
        Public Event GetRateSetWeeklyDailyMonthyCompleted As GetRateSetWeeklyDailyMonthyCompletedEventHandler
        
        ''' <summary>
        ''' A handler that updates controls runs on the UI thread only if the code raising this
        ''' event runs there. The event itself does no thread switching.
        ''' </summary>
        Public Event CheckAvailabilityCompleted As CheckAvailabilityCompletedEventHandler
        
        Public Event MCSaveCleaningCostsCompleted As MCSaveCleaningCostsCompletedEventHandler
        
        Public Event EscrowProcessCleansCompleted As EscrowProcessCleansCompletedEventHandler
        
        Public Event GetCleansToAssignEscrowCompleted As GetCleansToAssignEscrowCompletedEventHandler
        
        Public Event SaveEscrowCategoriesCompleted As SaveEscrowCategoriesCompletedEventHandler
        
        Public Event GetOwnerAccountPropertyListToEmailAllOwnersCompleted As GetOwnerAccountPropertyListToEmailAllOwnersCompletedEventHandler
        
        Public Event GetEscrowLastMonthEndCompleted As GetEscrowLastMonthEndCompletedEventHandler
        
        Public Event WebGetRecurringEscrowPaymentsPropertiesCompleted As WebGetRecurringEscrowPaymentsPropertiesCompletedEventHandler
        
        Public Event GetRecurringEscrowPaymentsLogCompleted As GetRecurringEscrowPaymentsLogCompletedEventHandler
        
        Public Event GetRecurringEscrowPaymentsCompleted As GetRecurringEscrowPaymentsCompletedEventHandler
        
        Public Event GetEscrowAddPaymentDetailsCompleted As GetEscrowAddPaymentDetailsCompletedEventHandler
        
        ''' <summary>
        ''' A class derived from Cylavio can subscribe to this event but cannot use RaiseEvent on
        ''' it, because Visual Basic restricts RaiseEvent to the declaring class. Raising from a
        ''' subclass needs a member of Cylavio that does it.
        ''' </summary>
        Public Event GetEscrowReportHeadersCompleted As GetEscrowReportHeadersCompletedEventHandler
        
        Public Event GetMCLogoURLCompleted As GetMCLogoURLCompletedEventHandler
        
        Public Event GetPropertyAddressCompleted As GetPropertyAddressCompletedEventHandler
        
        Public Event GetEscrowAccountCompleted As GetEscrowAccountCompletedEventHandler
        
        Public Event GetEscrowAnnualAccountCompleted As GetEscrowAnnualAccountCompletedEventHandler
        
        ''' <summary>
        ''' A handler may call RemoveHandler on this event while it runs. The raise in progress
        ''' still finishes with the handler list it started with, because delegates are immutable
        ''' and removal replaces the hidden field rather than editing it.
        ''' </summary>
        Public Event AutoProcessRecurringChargesCompleted As AutoProcessRecurringChargesCompletedEventHandler
        
        Public Event EscrowProcessRecurringPaymentCompleted As EscrowProcessRecurringPaymentCompletedEventHandler
        
        Public Event EscrowAddPaymentCompleted As EscrowAddPaymentCompletedEventHandler
        
        Public Event EscrowAddPaymentToAllPropertiesCompleted As EscrowAddPaymentToAllPropertiesCompletedEventHandler
        
        Public Event EscrowAddRecurringPaymentCompleted As EscrowAddRecurringPaymentCompletedEventHandler
        
        Public Event EscrowUpdateTransactionsWebCompleted As EscrowUpdateTransactionsWebCompletedEventHandler
        
        ''' <summary>
        ''' EscrowUpdateTransactionsCompleted and EscrowUpdateTransactionsWebCompleted, on the line
        ''' above, are raised independently. One handler can serve both through a single Handles
        ''' clause if its signature fits both delegates.
        ''' </summary>
        Public Event EscrowUpdateTransactionsCompleted As EscrowUpdateTransactionsCompletedEventHandler
        
        Public Event WebEscrowUpdateRecurringPaymentCompleted As WebEscrowUpdateRecurringPaymentCompletedEventHandler
        
        Public Event WebAddEscrowRecurringPaymentsPropertiesCompleted As WebAddEscrowRecurringPaymentsPropertiesCompletedEventHandler
        
        Public Event WebUpdateEscrowRecurringPaymentsPropertiesCompleted As WebUpdateEscrowRecurringPaymentsPropertiesCompletedEventHandler
        
        Public Event WebDeleteEscrowRecurringPaymentsPropertiesCompleted As WebDeleteEscrowRecurringPaymentsPropertiesCompletedEventHandler
        
        Public Event EscrowUpdateRecurringPaymentCompleted As EscrowUpdateRecurringPaymentCompletedEventHandler
        
        Public Event EscrowDeleteTransactionCompleted As EscrowDeleteTransactionCompletedEventHandler
        
        Public Event EscrowDeleteRecurringPaymentCompleted As EscrowDeleteRecurringPaymentCompletedEventHandler
        
        Public Event SaveMCSettingsCompleted As SaveMCSettingsCompletedEventHandler
        
        ''' <summary>
        ''' The event fields here are ordinary delegate fields, not entries in the Events list that
        ''' Component provides. Component.Dispose therefore does not clear them, and handlers stay
        ''' attached after disposal until the proxy itself is unreachable.
        ''' </summary>
        Public Event GetOwnerMinimumEscrowBalanceCompleted As GetOwnerMinimumEscrowBalanceCompletedEventHandler
        
        Public Event GetMCSettingsCompleted As GetMCSettingsCompletedEventHandler
        
        Public Event GetDefaultCleanerCompleted As GetDefaultCleanerCompletedEventHandler
        
        Public Event GetContactsCompleted As GetContactsCompletedEventHandler
        
        ''' <summary>
        ''' GetContactCompleted and GetContactsCompleted, on the line above, differ only by the s. A
        ''' Handles clause naming the wrong one compiles without complaint and simply never fires
        ''' for the intended operation.
        ''' </summary>
        Public Event GetContactCompleted As GetContactCompletedEventHandler
        
        Public Event DeleteContactCompleted As DeleteContactCompletedEventHandler
        
        Public Event GetContactSummaryCompleted As GetContactSummaryCompletedEventHandler
        
        Public Event GetStaffMembersCompleted As GetStaffMembersCompletedEventHandler
        
        Public Event GetContactCategoriesCompleted As GetContactCategoriesCompletedEventHandler
        
        ''' <summary>
        ''' Unrelated to WebGetContactSubCategoriesCompleted, declared later; the Web prefix makes a
        ''' different event with its own handler list.
        ''' </summary>
        Public Event GetContactSubCategoriesCompleted As GetContactSubCategoriesCompletedEventHandler
        
        Public Event GetFutureBookingsCompleted As GetFutureBookingsCompletedEventHandler
        
        Public Event GetAOADesciptionFromIDCompleted As GetAOADesciptionFromIDCompletedEventHandler
        
        Public Event GetDashboardScheduleCompleted As GetDashboardScheduleCompletedEventHandler
        
        Public Event GetBookingsCompleted As GetBookingsCompletedEventHandler
        
        ''' <summary>
        ''' Handles proxy.IPhoneGetBookingsCompleted binds here just as well as the lowercase
        ''' spelling, since Visual Basic ignores case. The same holds for iPhoneGetCleansCompleted
        ''' on the next line.
        ''' </summary>
        Public Event iPhoneGetBookingsCompleted As iPhoneGetBookingsCompletedEventHandler
        
        Public Event iPhoneGetCleansCompleted As iPhoneGetCleansCompletedEventHandler
        
        Public Event GetMCCreditCardListCompleted As GetMCCreditCardListCompletedEventHandler
        
        Public Event SaveMCCreditCardListCompleted As SaveMCCreditCardListCompletedEventHandler
        
        Public Event CheckRateBandClashCompleted As CheckRateBandClashCompletedEventHandler
        
        ''' <summary>
        ''' Handler order follows attachment order, so a handler that depends on another's side
        ''' effect must be attached after it. Handles clauses attach in an order the programmer does
        ''' not control directly.
        ''' </summary>
        Public Event CancelBookingCompleted As CancelBookingCompletedEventHandler
        
        Public Event AddBlackoutDatesCompleted As AddBlackoutDatesCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic rejects events whose delegate type returns a value, so
        ''' TestDateCompletedEventHandler must be Sub-shaped. Handlers cannot pass a result back
        ''' through the event; any result must be stored somewhere else.
        ''' </summary>
        Public Event TestDateCompleted As TestDateCompletedEventHandler
        
        Public Event ConvertQuoteToBookingCompleted As ConvertQuoteToBookingCompletedEventHandler
        
        ''' <summary>
        ''' Separate from DeleteQuoteCompleted further down; a handler must name whichever of the
        ''' two it is meant for.
        ''' </summary>
        Public Event DeleteQuote2Completed As DeleteQuote2CompletedEventHandler
        
        Public Event AddQuoteOrBookingCompleted As AddQuoteOrBookingCompletedEventHandler
        
        Public Event ProcessAllBack2BacksTempCompleted As ProcessAllBack2BacksTempCompletedEventHandler
        
        Public Event AddWorksOrderCompleted As AddWorksOrderCompletedEventHandler
        
        Public Event WebSaveWorksOrdersCompleted As WebSaveWorksOrdersCompletedEventHandler
        
        Public Event PhoneSaveWorksOrdersCompleted As PhoneSaveWorksOrdersCompletedEventHandler
        
        Public Event SaveWorksOrdersCompleted As SaveWorksOrdersCompletedEventHandler
        
        Public Event GetBookingEscrowPaymentsCompleted As GetBookingEscrowPaymentsCompletedEventHandler
        
        Public Event AddWOToEscrowCompleted As AddWOToEscrowCompletedEventHandler
        
        Public Event DeleteWorksOrderCompleted As DeleteWorksOrderCompletedEventHandler
        
        Public Event GetWorksOrdersCompleted As GetWorksOrdersCompletedEventHandler
        
        Public Event CutBookingsFromSchedulerCompleted As CutBookingsFromSchedulerCompletedEventHandler
        
        Public Event MoveBookingCompleted As MoveBookingCompletedEventHandler
        
        ''' <summary>
        ''' SaveBookingsCompleted and MoveBookingCompleted, on the line above, are distinct events
        ''' with separate handler lists. A form that shows booking changes from both needs two
        ''' subscriptions.
        ''' </summary>
        Public Event SaveBookingsCompleted As SaveBookingsCompletedEventHandler
        
        Public Event SavePropertyDetailsDSCompleted As SavePropertyDetailsDSCompletedEventHandler
        
        Public Event WEBSaveRatesCompleted As WEBSaveRatesCompletedEventHandler
        
        Public Event WEBSaveQuoteOptionsCompleted As WEBSaveQuoteOptionsCompletedEventHandler
        
        Public Event WEBSaveQuoteOptionCompleted As WEBSaveQuoteOptionCompletedEventHandler
        
        Public Event WEBSavePropertyDetailsCompleted As WEBSavePropertyDetailsCompletedEventHandler
        
        Public Event GetTaxRatesCompleted As GetTaxRatesCompletedEventHandler
        
        Public Event GetMediaPlayersCompleted As GetMediaPlayersCompletedEventHandler
        
        Public Event WEBGetQuoteOptionsCompleted As WEBGetQuoteOptionsCompletedEventHandler
        
        Public Event GetCurrencyListCompleted As GetCurrencyListCompletedEventHandler
        
        Public Event GetCurrenciesCompleted As GetCurrenciesCompletedEventHandler
        
        Public Event GetGuestPaymentsAndBalanceDateInfoCompleted As GetGuestPaymentsAndBalanceDateInfoCompletedEventHandler
        
        ''' <summary>
        ''' Handles clauses accept the underscore name as written, for example Handles
        ''' proxy.Report_BookedAdditionsCompleted. The same applies to the other Report_ events that
        ''' follow.
        ''' </summary>
        Public Event Report_BookedAdditionsCompleted As Report_BookedAdditionsCompletedEventHandler
        
        Public Event Report_HotelLicensesCompleted As Report_HotelLicensesCompletedEventHandler
        
        Public Event Report_PaymentsDueCompleted As Report_PaymentsDueCompletedEventHandler
        
        Public Event Report_EmptyPropertiesCompleted As Report_EmptyPropertiesCompletedEventHandler
        
        Public Event Report_OccupiedPropertiesCompleted As Report_OccupiedPropertiesCompletedEventHandler
        
        Public Event Report_RefundsDueCompleted As Report_RefundsDueCompletedEventHandler
        
        Public Event GetOwnerAccountBalanceCompleted As GetOwnerAccountBalanceCompletedEventHandler
        
        Public Event Report_OwnerPaymentsCompleted As Report_OwnerPaymentsCompletedEventHandler
        
        Public Event Report_DeparturesCompleted As Report_DeparturesCompletedEventHandler
        
        Public Event Report_DeparturesAndCleansCompleted As Report_DeparturesAndCleansCompletedEventHandler
        
        Public Event Report_CommissionsReportCompleted As Report_CommissionsReportCompletedEventHandler
        
        Public Event Report_CleaningReport2Completed As Report_CleaningReport2CompletedEventHandler
        
        Public Event Report_ExpectedArrivalsCompleted As Report_ExpectedArrivalsCompletedEventHandler
        
        Public Event Report_ArrivalsPropertyCompleted As Report_ArrivalsPropertyCompletedEventHandler
        
        Public Event Report_AgentBookingSummaryCompleted As Report_AgentBookingSummaryCompletedEventHandler
        
        Public Event Report_OccupancyReportCompleted As Report_OccupancyReportCompletedEventHandler
        
        Public Event Report_OwnerAccountGlobalCompleted As Report_OwnerAccountGlobalCompletedEventHandler
        
        ''' <summary>
        ''' Type.GetEvent is case-sensitive by default, so reflection-based wiring must spell this
        ''' getCustomReportDataCompleted with its lowercase g. Compiled Handles and AddHandler
        ''' references are not affected by case.
        ''' </summary>
        Public Event getCustomReportDataCompleted As getCustomReportDataCompletedEventHandler
        
        Public Event SetNextGuestArrivalDateCompleted As SetNextGuestArrivalDateCompletedEventHandler
        
        Public Event URLEncodeStringCompleted As URLEncodeStringCompletedEventHandler
        
        Public Event GetPropertyListForBatchInvoicesCompleted As GetPropertyListForBatchInvoicesCompletedEventHandler
        
        Public Event SetDefaultInvoiceAccountCompleted As SetDefaultInvoiceAccountCompletedEventHandler
        
        Public Event ClearDefaultInvoiceAccountCompleted As ClearDefaultInvoiceAccountCompletedEventHandler
        
        Public Event GetBillPaymentsCompleted As GetBillPaymentsCompletedEventHandler
        
        Public Event SaveBillPaymentsCompleted As SaveBillPaymentsCompletedEventHandler
        
        Public Event UpdateInvoiceBatchCompleted As UpdateInvoiceBatchCompletedEventHandler
        
        Public Event DeleteInvoiceScanCompleted As DeleteInvoiceScanCompletedEventHandler
        
        Public Event DeleteBillPaymentCompleted As DeleteBillPaymentCompletedEventHandler
        
        ''' <summary>
        ''' UpdateBillPaymentCompleted and DeleteBillPaymentCompleted, on the line above, are
        ''' separate events even though both follow bill-payment changes. A screen refreshing after
        ''' either must handle both.
        ''' </summary>
        Public Event UpdateBillPaymentCompleted As UpdateBillPaymentCompletedEventHandler
        
        Public Event AddInvoiceBatchCompleted As AddInvoiceBatchCompletedEventHandler
        
        Public Event AddBillPaymentOrAssetCompleted As AddBillPaymentOrAssetCompletedEventHandler
        
        Public Event GetDashboardCompleted As GetDashboardCompletedEventHandler
        
        Public Event GetPropertyCommentsCompleted As GetPropertyCommentsCompletedEventHandler
        
        Public Event AddPropertyCommentCompleted As AddPropertyCommentCompletedEventHandler
        
        Public Event DeletePropertyCommentCompleted As DeletePropertyCommentCompletedEventHandler
        
        Public Event UpdatePropertyCommentCompleted As UpdatePropertyCommentCompletedEventHandler
        
        Public Event IsUserManagedCompleted As IsUserManagedCompletedEventHandler
        
        Public Event AddNewTaxLocationCompleted As AddNewTaxLocationCompletedEventHandler
        
        Public Event GetPartyMembersCompleted As GetPartyMembersCompletedEventHandler
        
        Public Event SavePartyMembersCompleted As SavePartyMembersCompletedEventHandler
        
        Public Event DeletePartyMemberCompleted As DeletePartyMemberCompletedEventHandler
        
        Public Event AddPartyMemberCompleted As AddPartyMemberCompletedEventHandler
        
        Public Event UpdatePartyMemberCompleted As UpdatePartyMemberCompletedEventHandler
        
        Public Event GetGlobalQuoteSettingsCompleted As GetGlobalQuoteSettingsCompletedEventHandler
        
        Public Event SaveGlobalQuoteSettingsCompleted As SaveGlobalQuoteSettingsCompletedEventHandler
        
        Public Event SaveGlobalQuoteSettingCompleted As SaveGlobalQuoteSettingCompletedEventHandler
        
        Public Event GetOnlineBookingSettingsCompleted As GetOnlineBookingSettingsCompletedEventHandler
        
        Public Event SaveOnlineBookingSettingsCompleted As SaveOnlineBookingSettingsCompletedEventHandler
        
        Public Event WebSaveOnlineBookingSettingsCompleted As WebSaveOnlineBookingSettingsCompletedEventHandler
        
        Public Event SavePaidByTOCompleted As SavePaidByTOCompletedEventHandler
        
        Public Event GetMCAllBookingsCompleted As GetMCAllBookingsCompletedEventHandler
        
        ''' <summary>
        ''' One handler method can serve several events in a single Handles clause, such as Handles
        ''' p.GetVersionCompleted, p.GetOwnerPropertyListCompleted, if its signature fits each
        ''' delegate. The handler then has to tell the sources apart from its arguments.
        ''' </summary>
        Public Event GetVersionCompleted As GetVersionCompletedEventHandler
        
        Public Event GetOwnerPropertyListCompleted As GetOwnerPropertyListCompletedEventHandler
        
        Public Event GetTermsCompleted As GetTermsCompletedEventHandler
        
        Public Event CheckIfTermsAssignedToPropertyCompleted As CheckIfTermsAssignedToPropertyCompletedEventHandler
        
        Public Event SaveTermsCompleted As SaveTermsCompletedEventHandler
        
        Public Event WebSaveTermsCompleted As WebSaveTermsCompletedEventHandler
        
        Public Event DeleteTermsCompleted As DeleteTermsCompletedEventHandler
        
        Public Event AddTermsCompleted As AddTermsCompletedEventHandler
        
        Public Event GetIPAddressCompleted As GetIPAddressCompletedEventHandler
        
        ''' <summary>
        ''' SaveScheduleCompleted and GetScheduleCompleted, on the next line, are raised separately.
        ''' Subscribing to the save does not bring the read's results.
        ''' </summary>
        Public Event SaveScheduleCompleted As SaveScheduleCompletedEventHandler
        
        Public Event GetScheduleCompleted As GetScheduleCompletedEventHandler
        
        Public Event GetInventoryCompleted As GetInventoryCompletedEventHandler
        
        Public Event DeleteInventoryItemCompleted As DeleteInventoryItemCompletedEventHandler
        
        Public Event SaveInventoryItemCompleted As SaveInventoryItemCompletedEventHandler
        
        Public Event WebSaveInventoryItemCompleted As WebSaveInventoryItemCompletedEventHandler
        
        Public Event AddNewInventoryItemCompleted As AddNewInventoryItemCompletedEventHandler
        
        Public Event WEBGetMCCCCurrencyCompleted As WEBGetMCCCCurrencyCompletedEventHandler
        
        Public Event WEBSaveMCCCCurrencyCompleted As WEBSaveMCCCCurrencyCompletedEventHandler
        
        Public Event WebGetContactSubCategoriesCompleted As WebGetContactSubCategoriesCompletedEventHandler
        
        Public Event GetOwnerDetailsCompleted As GetOwnerDetailsCompletedEventHandler
        
        Public Event DoesOwnerDetailConflictCompleted As DoesOwnerDetailConflictCompletedEventHandler
        
        Public Event OwnerResetPasswordCompleted As OwnerResetPasswordCompletedEventHandler
        
        ''' <summary>
        ''' MCResetPasswordCompleted and OwnerResetPasswordCompleted, on the line above, have
        ''' separate handler lists. A handler attached to one is never called when the other is
        ''' raised.
        ''' </summary>
        Public Event MCResetPasswordCompleted As MCResetPasswordCompletedEventHandler
        
        Public Event MCRemoveOwnerCompleted As MCRemoveOwnerCompletedEventHandler
        
        Public Event SaveMCOwnerDetailsCompleted As SaveMCOwnerDetailsCompletedEventHandler
        
        Public Event AddTaxToEscrowCompleted As AddTaxToEscrowCompletedEventHandler
        
        Public Event AddAllTaxDetailsToEscrowCompleted As AddAllTaxDetailsToEscrowCompletedEventHandler
        
        Public Event GetScheduleATaxRegionsCompleted As GetScheduleATaxRegionsCompletedEventHandler
        
        Public Event GetScheduleAReportCompleted As GetScheduleAReportCompletedEventHandler
        
        Public Event GetTaxLabelsCompleted As GetTaxLabelsCompletedEventHandler
        
        Public Event GetTaxNamesCompleted As GetTaxNamesCompletedEventHandler
        
        Public Event SaveTaxLabelsCompleted As SaveTaxLabelsCompletedEventHandler
        
        Public Event GetTaxReportDateMethodCompleted As GetTaxReportDateMethodCompletedEventHandler
        
        Public Event GetMCTaxReportCompleted As GetMCTaxReportCompletedEventHandler
        
        ''' <summary>
        ''' GetMC is also the opening text of GetMCSettingsCompleted, GetMCDetailsCompleted and
        ''' others. Handles and AddHandler bind by full name, so no prefix matching occurs.
        ''' </summary>
        Public Event GetMCCompleted As GetMCCompletedEventHandler
        
        Public Event GetBookingRequirementsCompleted As GetBookingRequirementsCompletedEventHandler
        
        Public Event SaveBookingRequirementsCompleted As SaveBookingRequirementsCompletedEventHandler
        
        Public Event GetCleanTypesCompleted As GetCleanTypesCompletedEventHandler
        
        Public Event GetCleanersCompleted As GetCleanersCompletedEventHandler
        
        Public Event GetCleansCompleted As GetCleansCompletedEventHandler
        
        Public Event AddCleanCompleted As AddCleanCompletedEventHandler
        
        Public Event SaveCleansCompleted As SaveCleansCompletedEventHandler
        
        Public Event SaveCleanCompleted As SaveCleanCompletedEventHandler
        
        Public Event DeleteCleanCompleted As DeleteCleanCompletedEventHandler
        
        Public Event MCDeleteCCPaymentCompleted As MCDeleteCCPaymentCompletedEventHandler
        
        Public Event MCAddCCCommentCompleted As MCAddCCCommentCompletedEventHandler
        
        ''' <summary>
        ''' An ordinary public event like its neighbours: subscribers attach with AddHandler or
        ''' Handles, and only code inside Cylavio can raise it.
        ''' </summary>
        Public Event DummyCompleted As DummyCompletedEventHandler
        
        Public Event MCAuthCCPaymentCompleted As MCAuthCCPaymentCompletedEventHandler
        
        Public Event MCApprovePaymentCompleted As MCApprovePaymentCompletedEventHandler
        
        Public Event AssignCCPaymentToEscrowCompleted As AssignCCPaymentToEscrowCompletedEventHandler
        
        Public Event AddGuestPaymentCompleted As AddGuestPaymentCompletedEventHandler
        
        Public Event SaveGuestPaymentsCompleted As SaveGuestPaymentsCompletedEventHandler
        
        Public Event SaveGuestPaymentCompleted As SaveGuestPaymentCompletedEventHandler
        
        Public Event DeleteGuestPaymentCompleted As DeleteGuestPaymentCompletedEventHandler
        
        Public Event GetCardPercentageFromCCPaymentCompleted As GetCardPercentageFromCCPaymentCompletedEventHandler
        
        Public Event MCRefundPaymentCompleted As MCRefundPaymentCompletedEventHandler
        
        Public Event MCDeclinePaymentCompleted As MCDeclinePaymentCompletedEventHandler
        
        ''' <summary>
        ''' SaveCCPaymentsCompleted and GetCCPaymentsCompleted, on the next line, are independent.
        ''' Handling one does not imply the other was raised.
        ''' </summary>
        Public Event SaveCCPaymentsCompleted As SaveCCPaymentsCompletedEventHandler
        
        Public Event GetCCPaymentsCompleted As GetCCPaymentsCompletedEventHandler
        
        Public Event SetEscrowMonthEndCompleted As SetEscrowMonthEndCompletedEventHandler
        
        Public Event GetEscrowCategoriesCompleted As GetEscrowCategoriesCompletedEventHandler
        
        Public Event MCGetCleaningCostsCompleted As MCGetCleaningCostsCompletedEventHandler
        
        Public Event GetCRSImageListCompleted As GetCRSImageListCompletedEventHandler
        
        Public Event CRSRejectBookingCompleted As CRSRejectBookingCompletedEventHandler
        
        Public Event MCRequestCRSBookingCompleted As MCRequestCRSBookingCompletedEventHandler
        
        Public Event SaveCylavioBookingsListCompleted As SaveCylavioBookingsListCompletedEventHandler
        
        Public Event CRSAgentGetConfirmedBookingListCompleted As CRSAgentGetConfirmedBookingListCompletedEventHandler
        
        Public Event GetCylavioBookingsListCompleted As GetCylavioBookingsListCompletedEventHandler
        
        Public Event GetPropertyClassesCompleted As GetPropertyClassesCompletedEventHandler
        
        Public Event GetCommunityListCompleted As GetCommunityListCompletedEventHandler
        
        Public Event GetBookingCategoriesCompleted As GetBookingCategoriesCompletedEventHandler
        
        Public Event AddBookingCategoryCompleted As AddBookingCategoryCompletedEventHandler
        
        Public Event SaveBookingCategoriesCompleted As SaveBookingCategoriesCompletedEventHandler
        
        Public Event DeleteBookingCategoryCompleted As DeleteBookingCategoryCompletedEventHandler
        
        Public Event SetBookingScheduleViewDaysCompleted As SetBookingScheduleViewDaysCompletedEventHandler
        
        Public Event GetBookingAgentsCompleted As GetBookingAgentsCompletedEventHandler
        
        Public Event GetContactsAgentsOnlyCompleted As GetContactsAgentsOnlyCompletedEventHandler
        
        ''' <summary>
        ''' ApprovePendingAgentBookingCompleted and DeletePendingAgentBookingCompleted, on the next
        ''' line, are separate events. Code that needs to know about either outcome must subscribe
        ''' to both.
        ''' </summary>
        Public Event ApprovePendingAgentBookingCompleted As ApprovePendingAgentBookingCompletedEventHandler
        
        Public Event DeletePendingAgentBookingCompleted As DeletePendingAgentBookingCompletedEventHandler
        
        Public Event DoesBookingAgentUsernameExistCompleted As DoesBookingAgentUsernameExistCompletedEventHandler
        
        Public Event SaveBookingAgentsCompleted As SaveBookingAgentsCompletedEventHandler
        
        Public Event SaveBookingAgentCompleted As SaveBookingAgentCompletedEventHandler
        
        ''' <summary>
        ''' Assigning a new Cylavio object to a WithEvents variable detaches its Handles methods
        ''' from the old object and attaches them to the new one. Setting the variable to Nothing
        ''' detaches them all.
        ''' </summary>
        Public Event AgentLogonCompleted As AgentLogonCompletedEventHandler
        
        Public Event AgentRequiresBookingApprovalCompleted As AgentRequiresBookingApprovalCompletedEventHandler
        
        Public Event ImportUpdateBookingsCompleted As ImportUpdateBookingsCompletedEventHandler
        
        Public Event ImportPropertyPlusBookingCategoriesCompleted As ImportPropertyPlusBookingCategoriesCompletedEventHandler
        
        Public Event ImportRalletraBookingsCompleted As ImportRalletraBookingsCompletedEventHandler
        
        Public Event ImportGenericSpreadsheetBookingsCompleted As ImportGenericSpreadsheetBookingsCompletedEventHandler
        
        Public Event ImportPropertyPlusBookingsCompleted As ImportPropertyPlusBookingsCompletedEventHandler
        
        Public Event ImportGenericSpreadsheetContactsCompleted As ImportGenericSpreadsheetContactsCompletedEventHandler
        
        Public Event ImportLiveRezBookingsCompleted As ImportLiveRezBookingsCompletedEventHandler
        
        Public Event GetUserIDFromUserNameCompleted As GetUserIDFromUserNameCompletedEventHandler
        
        Public Event GetPropertyIDFromMCPropertyNameCompleted As GetPropertyIDFromMCPropertyNameCompletedEventHandler
        
        Public Event ImportPropertyPlusVendorsCompleted As ImportPropertyPlusVendorsCompletedEventHandler
        
        Public Event GetContactIDFromFileAsCompleted As GetContactIDFromFileAsCompletedEventHandler
        
        Public Event ImportPropertyPlusPropertiesCompleted As ImportPropertyPlusPropertiesCompletedEventHandler
        
        Public Event ConvertPropertyNamesCompleted As ConvertPropertyNamesCompletedEventHandler
        
        Public Event ImportGenericSpreadsheetPropertiesCompleted As ImportGenericSpreadsheetPropertiesCompletedEventHandler
        
        Public Event UpdateGenericSpreadsheetPropertiesCompleted As UpdateGenericSpreadsheetPropertiesCompletedEventHandler
        
        Public Event ImportPropertyDetailsCompleted As ImportPropertyDetailsCompletedEventHandler
        
        Public Event ImportOwnerDetailsCompleted As ImportOwnerDetailsCompletedEventHandler
        
        Public Event ImportPropertyPlusPaymentsCompleted As ImportPropertyPlusPaymentsCompletedEventHandler
        
        Public Event GetUserWebsitePropertyIDsCompleted As GetUserWebsitePropertyIDsCompletedEventHandler
        
        ''' <summary>
        ''' Another lowercase event name; it binds regardless of case in code, and reflection looks
        ''' it up as getWebsiteSearchGridCompleted.
        ''' </summary>
        Public Event getWebsiteSearchGridCompleted As getWebsiteSearchGridCompletedEventHandler
        
        Public Event GetUserWebsitePropertyList2Completed As GetUserWebsitePropertyList2CompletedEventHandler
        
        Public Event GetPropertyDescriptionKeyElementsCompleted As GetPropertyDescriptionKeyElementsCompletedEventHandler
        
        Public Event GetWebsitePropertyDetailsCompleted As GetWebsitePropertyDetailsCompletedEventHandler
        
        Public Event GetPropertyAvailabilityListCompleted As GetPropertyAvailabilityListCompletedEventHandler
        
        Public Event GetDomainNameCompleted As GetDomainNameCompletedEventHandler
        
        Public Event GetMCFromPropertyIDCompleted As GetMCFromPropertyIDCompletedEventHandler
        
        Public Event MCManagesPropertyCompleted As MCManagesPropertyCompletedEventHandler
        
        Public Event GetMCDetailsCompleted As GetMCDetailsCompletedEventHandler
        
        Public Event UserHasRightsOverPropertyCompleted As UserHasRightsOverPropertyCompletedEventHandler
        
        Public Event GetEnquiriesCompleted As GetEnquiriesCompletedEventHandler
        
        Public Event DeleteEnquiryCompleted As DeleteEnquiryCompletedEventHandler
        
        Public Event DeleteQuoteCompleted As DeleteQuoteCompletedEventHandler
        
        Public Event GetQuotesOrPendingAgentBookingsCompleted As GetQuotesOrPendingAgentBookingsCompletedEventHandler
        
        Public Event GetSavedQuotesCompleted As GetSavedQuotesCompletedEventHandler
        
        Public Event SaveQuotesCompleted As SaveQuotesCompletedEventHandler
        
        Public Event SaveQuoteCompleted As SaveQuoteCompletedEventHandler
        
        Public Event BookingDatesClashCompleted As BookingDatesClashCompletedEventHandler
        
        Public Event RateBandClashCompleted As RateBandClashCompletedEventHandler
        
        Public Event MCConvertOldRateBandsCompleted As MCConvertOldRateBandsCompletedEventHandler
        
        Public Event GetMCPropertyRatesAssignmentCompleted As GetMCPropertyRatesAssignmentCompletedEventHandler
        
        Public Event SaveMCPropertyRatesAssignmentCompleted As SaveMCPropertyRatesAssignmentCompletedEventHandler
        
        Public Event SaveMCPropertyRatesAssignmentsCompleted As SaveMCPropertyRatesAssignmentsCompletedEventHandler
        
        ''' <summary>
        ''' GetRateBandsCompleted, AddRateBandCompleted, SaveMCRateBandCompleted and
        ''' DeleteRateBandCompleted each carry their own subscribers. A rate-band editor refreshing
        ''' after each change needs a handler on every one.
        ''' </summary>
        Public Event GetRateBandsCompleted As GetRateBandsCompletedEventHandler
        
        Public Event AddRateBandCompleted As AddRateBandCompletedEventHandler
        
        Public Event SaveMCRateBandCompleted As SaveMCRateBandCompletedEventHandler
        
        Public Event SaveMCRateBandsCompleted As SaveMCRateBandsCompletedEventHandler
        
        Public Event DeleteRateBandCompleted As DeleteRateBandCompletedEventHandler
        
        Public Event GetRateSetsCompleted As GetRateSetsCompletedEventHandler
        
        Public Event CopyRateSetBandsCompleted As CopyRateSetBandsCompletedEventHandler
        
        Public Event DeleteRateSetCompleted As DeleteRateSetCompletedEventHandler
        
        Public Event UpdateRateSetCompleted As UpdateRateSetCompletedEventHandler
        
        Public Event AddRateSetCompleted As AddRateSetCompletedEventHandler
        
        Public Event CheckIfRateSetUsedCompleted As CheckIfRateSetUsedCompletedEventHandler
        
        ''' <summary>
        ''' Like the other Report_ events, the underscore is part of the name, and Handles
        ''' proxy.Report_MonthEndSummaryCompleted binds as written.
        ''' </summary>
        Public Event Report_MonthEndSummaryCompleted As Report_MonthEndSummaryCompletedEventHandler
        
        Public Event Report_MCRatesCompleted As Report_MCRatesCompletedEventHandler
        
        Public Event Report_FullPaymentDetailsCompleted As Report_FullPaymentDetailsCompletedEventHandler
        
        Public Event Report_ArrivalReport2Completed As Report_ArrivalReport2CompletedEventHandler
        
        Public Event Report_BookingReport1Completed As Report_BookingReport1CompletedEventHandler
        
        Public Event Report_BookingDetailCompleted As Report_BookingDetailCompletedEventHandler
        
        Public Event Report_RalletraNetRateCompleted As Report_RalletraNetRateCompletedEventHandler
        
        Public Event Report_RalletraAgentOweRalletraCompleted As Report_RalletraAgentOweRalletraCompletedEventHandler
        
        Public Event Report_BookingReportByAgentCompleted As Report_BookingReportByAgentCompletedEventHandler
        
        Public Event Report_PoolHeatOnOffCompleted As Report_PoolHeatOnOffCompletedEventHandler
        
        Public Event Report_BookingsPaymentsSummaryCompleted As Report_BookingsPaymentsSummaryCompletedEventHandler
        
        Public Event GetCurrencyConversionsCompleted As GetCurrencyConversionsCompletedEventHandler
        
        Public Event SetDefaultCurrencyConversionCompleted As SetDefaultCurrencyConversionCompletedEventHandler
        
        Public Event AddCurrencyConversionCompleted As AddCurrencyConversionCompletedEventHandler
        
        Public Event DeleteCurrencyConversionCompleted As DeleteCurrencyConversionCompletedEventHandler
        
        ''' <summary>
        ''' SaveCurrencyConversionsCompleted and SaveCurrencyConversionCompleted, on the next line,
        ''' are the plural and singular events. A handler bound to one stays silent for the other.
        ''' </summary>
        Public Event SaveCurrencyConversionsCompleted As SaveCurrencyConversionsCompletedEventHandler
        
        Public Event SaveCurrencyConversionCompleted As SaveCurrencyConversionCompletedEventHandler
        
        Public Event GetAllCurrenciesCompleted As GetAllCurrenciesCompletedEventHandler
        
        Public Event GetHAPropertyListCompleted As GetHAPropertyListCompletedEventHandler
        
        Public Event SaveHAPropertyListCompleted As SaveHAPropertyListCompletedEventHandler
        
        Public Event GetEmbedCodesIncludeHTMLCompleted As GetEmbedCodesIncludeHTMLCompletedEventHandler
        
        Public Event SaveEmbedCodesIncludeHTMLCompleted As SaveEmbedCodesIncludeHTMLCompletedEventHandler
        
        Public Event GetPLBookingsCompleted As GetPLBookingsCompletedEventHandler
        
        Public Event SavePLBookingsCompleted As SavePLBookingsCompletedEventHandler
        
        Public Event CreateBrilenorRandomBookingsCompleted As CreateBrilenorRandomBookingsCompletedEventHandler
        
        Public Event GetTwilioSettingsCompleted As GetTwilioSettingsCompletedEventHandler
        
        Public Event SaveTwilioSettingsCompleted As SaveTwilioSettingsCompletedEventHandler
        
        Public Event GetVoicemailsCompleted As GetVoicemailsCompletedEventHandler
        
        Public Event MarkVoicemailAsListenedCompleted As MarkVoicemailAsListenedCompletedEventHandler
        
        Public Event SaveVoicemailCompleted As SaveVoicemailCompletedEventHandler
        
        Public Event DeleteVoicemailCompleted As DeleteVoicemailCompletedEventHandler
        
        Public Event AutoAllocatePropertiesToAgentCompleted As AutoAllocatePropertiesToAgentCompletedEventHandler
        
        Public Event GetReportBookingsMadeByAgentCompleted As GetReportBookingsMadeByAgentCompletedEventHandler
        
        Public Event GetReportBookingsMadeForSupplierCompleted As GetReportBookingsMadeForSupplierCompletedEventHandler
        
        Public Event SaveBookingsMadeForSuppliersCompleted As SaveBookingsMadeForSuppliersCompletedEventHandler
        
        Public Event SaveSupersiteAgentSettingsCompleted As SaveSupersiteAgentSettingsCompletedEventHandler
        
        Public Event GetPlainTextDescriptionCompleted As GetPlainTextDescriptionCompletedEventHandler
        
        Public Event SavePlainTextDescriptionCompleted As SavePlainTextDescriptionCompletedEventHandler
        
        Public Event AddNewDescriptionSetCompleted As AddNewDescriptionSetCompletedEventHandler
        
        Public Event UpdateDescriptionSetCompleted As UpdateDescriptionSetCompletedEventHandler
        
        Public Event GetDescriptionSetNamesCompleted As GetDescriptionSetNamesCompletedEventHandler
        
        Public Event GetDescriptionSetCompleted As GetDescriptionSetCompletedEventHandler
        
        ''' <summary>
        ''' GetDescriptionSetsCompleted, GetDescriptionSetCompleted above it and
        ''' GetDescriptionSetNamesCompleted are three events with nested names. AddHandler binds
        ''' exactly one of them.
        ''' </summary>
        Public Event GetDescriptionSetsCompleted As GetDescriptionSetsCompletedEventHandler
        
        Public Event CopyDescriptionSetForAgentCompleted As CopyDescriptionSetForAgentCompletedEventHandler
        
        Public Event GetSuperSiteAgentsCompleted As GetSuperSiteAgentsCompletedEventHandler
        
        Public Event GetBookingAgentPropertyListCompleted As GetBookingAgentPropertyListCompletedEventHandler
        
        Public Event GetSupplierPropertyListCompleted As GetSupplierPropertyListCompletedEventHandler
        
        Public Event GetSupplierListCompleted As GetSupplierListCompletedEventHandler
        
        Public Event GetBookingAgentListCompleted As GetBookingAgentListCompletedEventHandler
        
        Public Event GetAddAgentPropertyListCompleted As GetAddAgentPropertyListCompletedEventHandler
        
        Public Event AddAgentPropertyCompleted As AddAgentPropertyCompletedEventHandler
        
        Public Event DeleteAgentPropertyCompleted As DeleteAgentPropertyCompletedEventHandler
        
        Public Event SaveAgentPropertyListCompleted As SaveAgentPropertyListCompletedEventHandler
        
        Public Event GetBrandedLogoCompleted As GetBrandedLogoCompletedEventHandler
        
        Public Event GetPropertyTypesCompleted As GetPropertyTypesCompletedEventHandler
        
        Public Event GetPropertyLocationCompleted As GetPropertyLocationCompletedEventHandler
        
        Public Event SavePropertyLocationDSCompleted As SavePropertyLocationDSCompletedEventHandler
        
        Public Event SavePropertyLocationCompleted As SavePropertyLocationCompletedEventHandler
        
        Public Event GetPropertyWebDisplayOptionsCompleted As GetPropertyWebDisplayOptionsCompletedEventHandler
        
        Public Event SavePropertyWebDisplayOptionsDSCompleted As SavePropertyWebDisplayOptionsDSCompletedEventHandler
        
        Public Event SavePropertyWebDisplayOptionsCompleted As SavePropertyWebDisplayOptionsCompletedEventHandler
        
        Public Event GetStaffNamesCompleted As GetStaffNamesCompletedEventHandler
        
        Public Event GetBookingsAuditCompleted As GetBookingsAuditCompletedEventHandler
        
        Public Event GetCleansAuditCompleted As GetCleansAuditCompletedEventHandler
        
        Public Event GetWOAuditCompleted As GetWOAuditCompletedEventHandler
        
        Public Event GetOwnerAccountAuditCompleted As GetOwnerAccountAuditCompletedEventHandler
        
        Public Event GetLogonAuditCompleted As GetLogonAuditCompletedEventHandler
        
        Public Event GetCCFormSettingsCompleted As GetCCFormSettingsCompletedEventHandler
        
        Public Event SaveCCFormSettingsCompleted As SaveCCFormSettingsCompletedEventHandler
        
        Public Event SaveCCFormSettingCompleted As SaveCCFormSettingCompletedEventHandler
        
        ''' <summary>
        ''' GetCCEmailTemplatesCompleted is separate from GetEmailTemplatesCompleted and
        ''' GetCRSEmailTemplatesCompleted, declared later. The CC and CRS prefixes make distinct
        ''' events.
        ''' </summary>
        Public Event GetCCEmailTemplatesCompleted As GetCCEmailTemplatesCompletedEventHandler
        
        Public Event SaveCCEmailTemplatesCompleted As SaveCCEmailTemplatesCompletedEventHandler
        
        Public Event GetPropertyNameFromPropertyIDCompleted As GetPropertyNameFromPropertyIDCompletedEventHandler
        
        Public Event GetWebSEOCompleted As GetWebSEOCompletedEventHandler
        
        Public Event SaveWebSEOCompleted As SaveWebSEOCompletedEventHandler
        
        Public Event GetWebGeneralSettingsCompleted As GetWebGeneralSettingsCompletedEventHandler
        
        Public Event SaveWebGeneralSettingsCompleted As SaveWebGeneralSettingsCompletedEventHandler
        
        Public Event GetWebAdvancedSettingsCompleted As GetWebAdvancedSettingsCompletedEventHandler
        
        ''' <summary>
        ''' Declared between GetWebAdvancedSettingsCompleted and SaveWebAdvancedSettingsCompleted.
        ''' Declaration order has no effect on behaviour, only on where a reader finds it.
        ''' </summary>
        Public Event TwilioTestCompleted As TwilioTestCompletedEventHandler
        
        Public Event SaveWebAdvancedSettingsCompleted As SaveWebAdvancedSettingsCompletedEventHandler
        
        Public Event GetOwnerPMVersionCompleted As GetOwnerPMVersionCompletedEventHandler
        
        ''' <summary>
        ''' GetQuoteAdditions_PropertyCompleted and GetQuoteAdditionsCompleted, a few lines down,
        ''' are different events. The _Property part makes a new identifier, not an overload.
        ''' </summary>
        Public Event GetQuoteAdditions_PropertyCompleted As GetQuoteAdditions_PropertyCompletedEventHandler
        
        Public Event GetOptionalQuoteAdditionsForOnlineBookingCompleted As GetOptionalQuoteAdditionsForOnlineBookingCompletedEventHandler
        
        Public Event GetMandatoryQuoteAdditionsCompleted As GetMandatoryQuoteAdditionsCompletedEventHandler
        
        Public Event GetOptionalQuoteAdditionsCompleted As GetOptionalQuoteAdditionsCompletedEventHandler
        
        Public Event GetPropertyTaxRatesCompleted As GetPropertyTaxRatesCompletedEventHandler
        
        Public Event GetQASelectPropertyListCompleted As GetQASelectPropertyListCompletedEventHandler
        
        Public Event SaveQuoteAdditions_PropertyCompleted As SaveQuoteAdditions_PropertyCompletedEventHandler
        
        Public Event GetQuoteAdditionsCompleted As GetQuoteAdditionsCompletedEventHandler
        
        Public Event GetQuoteAdditionsForFilterCompleted As GetQuoteAdditionsForFilterCompletedEventHandler
        
        Public Event QuoteAdditionCodeExistsCompleted As QuoteAdditionCodeExistsCompletedEventHandler
        
        Public Event AddQuoteAdditionCompleted As AddQuoteAdditionCompletedEventHandler
        
        Public Event DeleteQuoteAdditionCompleted As DeleteQuoteAdditionCompletedEventHandler
        
        Public Event QASaveSelectedPropertiesCompleted As QASaveSelectedPropertiesCompletedEventHandler
        
        Public Event SaveQuoteAdditionsCompleted As SaveQuoteAdditionsCompletedEventHandler
        
        Public Event QAAddSelectedPropertyCompleted As QAAddSelectedPropertyCompletedEventHandler
        
        Public Event QADeleteSelectedPropertyCompleted As QADeleteSelectedPropertyCompletedEventHandler
        
        Public Event SaveQuoteAdditionCompleted As SaveQuoteAdditionCompletedEventHandler
        
        Public Event GetBookedQuoteAdditionsForBookingCompleted As GetBookedQuoteAdditionsForBookingCompletedEventHandler
        
        ''' <summary>
        ''' SaveBookedQuoteAdditionsForBookingDSCompleted and the plain variant on the next line
        ''' keep separate handler lists, like the other DS pairs.
        ''' </summary>
        Public Event SaveBookedQuoteAdditionsForBookingDSCompleted As SaveBookedQuoteAdditionsForBookingDSCompletedEventHandler
        
        Public Event SaveBookedQuoteAdditionsForBookingCompleted As SaveBookedQuoteAdditionsForBookingCompletedEventHandler
        
        Public Event DeleteBookedQuoteAdditionCompleted As DeleteBookedQuoteAdditionCompletedEventHandler
        
        Public Event AddBookedQuoteAdditionCompleted As AddBookedQuoteAdditionCompletedEventHandler
        
        Public Event WebAddBookingActionCompleted As WebAddBookingActionCompletedEventHandler
        
        Public Event GetBookingActionsCompleted As GetBookingActionsCompletedEventHandler
        
        Public Event GetEmailTemplateCategoriesCompleted As GetEmailTemplateCategoriesCompletedEventHandler
        
        Public Event SendEmailTemplateCompleted As SendEmailTemplateCompletedEventHandler
        
        Public Event SetDefaultQuoteTemplateCompleted As SetDefaultQuoteTemplateCompletedEventHandler
        
        Public Event GetEmailTemplatesCompleted As GetEmailTemplatesCompletedEventHandler
        
        Public Event SaveEmailTemplatesCompleted As SaveEmailTemplatesCompletedEventHandler
        
        ''' <summary>
        ''' SaveEmailTemplateCompleted and SaveEmailTemplatesCompleted, on the line above, differ by
        ''' one letter. It is worth checking which one a Handles clause names when copying handlers.
        ''' </summary>
        Public Event SaveEmailTemplateCompleted As SaveEmailTemplateCompletedEventHandler
        
        Public Event AddEmailTemplateCompleted As AddEmailTemplateCompletedEventHandler
        
        Public Event DeleteEmailTemplateCompleted As DeleteEmailTemplateCompletedEventHandler
        
        Public Event GetPropertySortMethodCompleted As GetPropertySortMethodCompletedEventHandler
        
        Public Event GetPropertyWebsiteSortOrderCompleted As GetPropertyWebsiteSortOrderCompletedEventHandler
        
        Public Event SavePropertyWebsiteSortOrderCompleted As SavePropertyWebsiteSortOrderCompletedEventHandler
        
        Public Event GetCRSGlobalAvailabilityCompleted As GetCRSGlobalAvailabilityCompletedEventHandler
        
        Public Event GetCRSHBBookingsCompleted As GetCRSHBBookingsCompletedEventHandler
        
        Public Event IsUserCylavioBookingAdminCompleted As IsUserCylavioBookingAdminCompletedEventHandler
        
        Public Event IsUserAllowedCylavioBookingsCompleted As IsUserAllowedCylavioBookingsCompletedEventHandler
        
        Public Event IsUserAllowedDirectAgentBookingsCompleted As IsUserAllowedDirectAgentBookingsCompletedEventHandler
        
        Public Event GetCRSEmailTemplatesCompleted As GetCRSEmailTemplatesCompletedEventHandler
        
        Public Event SaveCRSEmailTemplatesCompleted As SaveCRSEmailTemplatesCompletedEventHandler
        
        Public Event GetPropertiesAvailableForCylavioBookingsCompleted As GetPropertiesAvailableForCylavioBookingsCompletedEventHandler
        
        Public Event GetQuickPropertySetupCompleted As GetQuickPropertySetupCompletedEventHandler
        
        Public Event SaveQuickPropertySetupCompleted As SaveQuickPropertySetupCompletedEventHandler
        
        Public Event ImportHBBookingsCompleted As ImportHBBookingsCompletedEventHandler
        
        Public Event AddNewCylavioBookingCompleted As AddNewCylavioBookingCompletedEventHandler
        
        Public Event CRSGetApprovedMCsCompleted As CRSGetApprovedMCsCompletedEventHandler
        
        Public Event DeleteCylavioBookingCompleted As DeleteCylavioBookingCompletedEventHandler
        
        Public Event CRSNotifyMCsOfNewBookingsCompleted As CRSNotifyMCsOfNewBookingsCompletedEventHandler
        
        Public Event CRSConfirmBookingCompleted As CRSConfirmBookingCompletedEventHandler
        
        Public Event CRSGetAdminPropertyDetailsCompleted As CRSGetAdminPropertyDetailsCompletedEventHandler
        
        Public Event GetNotificationsCompleted As GetNotificationsCompletedEventHandler
        
        Public Event GetNotificationMessageCompleted As GetNotificationMessageCompletedEventHandler
        
        ''' <summary>
        ''' A handler attached with AddressOf on an instance method keeps that instance alive
        ''' through this event. Long-lived proxies should have such handlers removed when the
        ''' subscriber goes away.
        ''' </summary>
        Public Event MarkNotificationMessageAsReadCompleted As MarkNotificationMessageAsReadCompletedEventHandler
        
        Public Event GetPropertyListCompleted As GetPropertyListCompletedEventHandler
        
        Public Event GetBookingFinderBookingsListCompleted As GetBookingFinderBookingsListCompletedEventHandler
        
        Public Event VoidBillsCompleted As VoidBillsCompletedEventHandler
        
        Public Event GetVoidBillDetailsCompleted As GetVoidBillDetailsCompletedEventHandler
        
        Public Event GetBillPaymentVoidDetailsCompleted As GetBillPaymentVoidDetailsCompletedEventHandler
        
        Public Event GetPaymentsDueToOwnerReportCompleted As GetPaymentsDueToOwnerReportCompletedEventHandler
        
        Public Event CreateBillsFromOwnerChecksAndDeductFromOwnerAccountCompleted As CreateBillsFromOwnerChecksAndDeductFromOwnerAccountCompletedEventHandler
        
        ''' <summary>
        ''' The digits inside the name are plain identifier characters, and Handles
        ''' proxy.Get1099And1042ReportCompleted binds as written.
        ''' </summary>
        Public Event Get1099And1042ReportCompleted As Get1099And1042ReportCompletedEventHandler
        
        Public Event Save1099And1042OverrideAmountsCompleted As Save1099And1042OverrideAmountsCompletedEventHandler
        
        Public Event GetOwner1099SettingsCompleted As GetOwner1099SettingsCompletedEventHandler
        
        Public Event SaveOwner1099SettingsCompleted As SaveOwner1099SettingsCompletedEventHandler
        
        ''' <summary>
        ''' Export_GuestPaymentsCompleted and View_GuestPaymentsCompleted, on the next line, are
        ''' separate events that share a stem with GetGuestPaymentsCompleted. All three need their
        ''' own subscriptions.
        ''' </summary>
        Public Event Export_GuestPaymentsCompleted As Export_GuestPaymentsCompletedEventHandler
        
        Public Event View_GuestPaymentsCompleted As View_GuestPaymentsCompletedEventHandler
        
        Public Event AccountsModuleCreateNewBatchCompleted As AccountsModuleCreateNewBatchCompletedEventHandler
        
        Public Event AssignCCPaymentToBookingCompleted As AssignCCPaymentToBookingCompletedEventHandler
        
        Public Event GetAccountModuleSettingsCompleted As GetAccountModuleSettingsCompletedEventHandler
        
        Public Event GetAccountModuleSettingsStructureCompleted As GetAccountModuleSettingsStructureCompletedEventHandler
        
        Public Event SaveAccountModuleSettingsCompleted As SaveAccountModuleSettingsCompletedEventHandler
        
        Public Event GetMoveAOABookingDetailsCompleted As GetMoveAOABookingDetailsCompletedEventHandler
        
        Public Event GetAOACategoriesCompleted As GetAOACategoriesCompletedEventHandler
        
        Public Event SaveAOACategoriesCompleted As SaveAOACategoriesCompletedEventHandler
        
        Public Event AddAOACategoryCompleted As AddAOACategoryCompletedEventHandler
        
        Public Event DeleteAOACategoryCompleted As DeleteAOACategoryCompletedEventHandler
        
        Public Event GetPropertyAOADetailsCompleted As GetPropertyAOADetailsCompletedEventHandler
        
        Public Event GetBookingAOADetailsCompleted As GetBookingAOADetailsCompletedEventHandler
        
        Public Event ClearTentitiveBookingsCompleted As ClearTentitiveBookingsCompletedEventHandler
        
        Public Event ConfirmTentativeBookingCompleted As ConfirmTentativeBookingCompletedEventHandler
        
        Public Event ConvertToTentativeBookingCompleted As ConvertToTentativeBookingCompletedEventHandler
        
        Public Event ExpireTentativeBookingCompleted As ExpireTentativeBookingCompletedEventHandler
        
        ''' <summary>
        ''' UpdateTentativeBookingExpiryDateCompleted stands apart from the other tentative-booking
        ''' events above it. Each one in that run is raised and subscribed independently.
        ''' </summary>
        Public Event UpdateTentativeBookingExpiryDateCompleted As UpdateTentativeBookingExpiryDateCompletedEventHandler
        
        Public Event GetQuoteToBookingCodeCompleted As GetQuoteToBookingCodeCompletedEventHandler
        
        Public Event GetQuoteToBookingHTMLCompleted As GetQuoteToBookingHTMLCompletedEventHandler
        
        Public Event SaveQuoteToBookingHTMLCompleted As SaveQuoteToBookingHTMLCompletedEventHandler
        
        Public Event SendBalanceDueReminderCompleted As SendBalanceDueReminderCompletedEventHandler
        
        Public Event SendBalanceDueRemindersCompleted As SendBalanceDueRemindersCompletedEventHandler
        
        Public Event GetBalanceDueEmailSettingsCompleted As GetBalanceDueEmailSettingsCompletedEventHandler
        
        Public Event SaveBalanceDueEmailSettingsCompleted As SaveBalanceDueEmailSettingsCompletedEventHandler
        
        Public Event CopyWebsiteSettingsCompleted As CopyWebsiteSettingsCompletedEventHandler
        
        Public Event DeleteBookingCompleted As DeleteBookingCompletedEventHandler
        
        Public Event GetCountriesCompleted As GetCountriesCompletedEventHandler
        
        Public Event GetGeneralRateSettingsCompleted As GetGeneralRateSettingsCompletedEventHandler
        
        Public Event SaveGeneralRateSettingsCompleted As SaveGeneralRateSettingsCompletedEventHandler
        
        Public Event SaveGeneralRateSettingCompleted As SaveGeneralRateSettingCompletedEventHandler
        
        Public Event GetDateBandInfoForAddBookingCompleted As GetDateBandInfoForAddBookingCompletedEventHandler
        
        Public Event GetWebsiteLanguagesCompleted As GetWebsiteLanguagesCompletedEventHandler
        
        Public Event GetOccupancyReportsCompleted As GetOccupancyReportsCompletedEventHandler
        
        Public Event AllowCCDetailsCompleted As AllowCCDetailsCompletedEventHandler
        
        Public Event GetLocationsCompleted As GetLocationsCompletedEventHandler
        
        Public Event GetWebsiteLocationListsCompleted As GetWebsiteLocationListsCompletedEventHandler
        
        Public Event AddWebsiteLocationCompleted As AddWebsiteLocationCompletedEventHandler
        
        Public Event SaveWebsiteLocationsCompleted As SaveWebsiteLocationsCompletedEventHandler
        
        Public Event SaveWebsiteLocationCompleted As SaveWebsiteLocationCompletedEventHandler
        
        Public Event DeleteWebsiteLocationCompleted As DeleteWebsiteLocationCompletedEventHandler
        
        Public Event GetLocationListCompleted As GetLocationListCompletedEventHandler
        
        ''' <summary>
        ''' GetUploadedImagesCompleted has no tie to GetImageListCompleted or
        ''' GetImageLibraryListCompleted earlier on. Similar purpose in the names does not share
        ''' subscribers.
        ''' </summary>
        Public Event GetUploadedImagesCompleted As GetUploadedImagesCompletedEventHandler
        
        Public Event DeleteUploadedImageCompleted As DeleteUploadedImageCompletedEventHandler
        
        Public Event UpdateUploadedImagesCompleted As UpdateUploadedImagesCompletedEventHandler
        
        Public Event UpdateUploadedImageCompleted As UpdateUploadedImageCompletedEventHandler
        
        Public Event GetSEOReportsCompleted As GetSEOReportsCompletedEventHandler
        
        Public Event GetGuestReviewsCompleted As GetGuestReviewsCompletedEventHandler
        
        Public Event AddGuestReviewCompleted As AddGuestReviewCompletedEventHandler
        
        Public Event DeleteGuestReviewCompleted As DeleteGuestReviewCompletedEventHandler
        
        Public Event SaveGuestReviewsCompleted As SaveGuestReviewsCompletedEventHandler
        
        Public Event SaveGuestReviewCompleted As SaveGuestReviewCompletedEventHandler
        
        Public Event GetBlogCategoriesCompleted As GetBlogCategoriesCompletedEventHandler
        
        Public Event BlogCategoryContainEntriesCompleted As BlogCategoryContainEntriesCompletedEventHandler
        
        Public Event DeleteBlogCategoryCompleted As DeleteBlogCategoryCompletedEventHandler
        
        Public Event AddBlogCategoryCompleted As AddBlogCategoryCompletedEventHandler
        
        Public Event SaveBlogCategoriesCompleted As SaveBlogCategoriesCompletedEventHandler
        
        Public Event SaveBlogCategoryCompleted As SaveBlogCategoryCompletedEventHandler
        
        Public Event GetBlogEntriesCompleted As GetBlogEntriesCompletedEventHandler
        
        Public Event DeleteBlogEntryCompleted As DeleteBlogEntryCompletedEventHandler
        
        Public Event AddBlogEntryCompleted As AddBlogEntryCompletedEventHandler
        
        Public Event SaveBlogEntriesCompleted As SaveBlogEntriesCompletedEventHandler
        
        Public Event SaveBlogEntryCompleted As SaveBlogEntryCompletedEventHandler
        
        Public Event GetBlogTextCompleted As GetBlogTextCompletedEventHandler
        
        Public Event SaveBlogTextCompleted As SaveBlogTextCompletedEventHandler
        
        Public Event IsUserSupersiteAgentOnlyCompleted As IsUserSupersiteAgentOnlyCompletedEventHandler
        
        Public Event GetEmailTemplateHTMLCompleted As GetEmailTemplateHTMLCompletedEventHandler
        
        ''' <summary>
        ''' SaveEmailTemplateHTMLCompleted is separate from SaveEmailTemplateCompleted. The HTML
        ''' suffix makes a distinct event with its own handlers.
        ''' </summary>
        Public Event SaveEmailTemplateHTMLCompleted As SaveEmailTemplateHTMLCompletedEventHandler
        
        Public Event GetQuoteTypesCompleted As GetQuoteTypesCompletedEventHandler
        
        Public Event SaveQuoteTypeCompleted As SaveQuoteTypeCompletedEventHandler
        
        Public Event DeleteQuoteTypeCompleted As DeleteQuoteTypeCompletedEventHandler
        
        Public Event AddQuoteTypeCompleted As AddQuoteTypeCompletedEventHandler
        
        Public Event ExportGuestContactDetailsCompleted As ExportGuestContactDetailsCompletedEventHandler
        
        Public Event GetNewItemsCompleted As GetNewItemsCompletedEventHandler
        
        Public Event AddNewsItemCompleted As AddNewsItemCompletedEventHandler
        
        Public Event DeleteNewsItemCompleted As DeleteNewsItemCompletedEventHandler
        
        Public Event SaveNewsItemsCompleted As SaveNewsItemsCompletedEventHandler
        
        Public Event SaveNewsItemCompleted As SaveNewsItemCompletedEventHandler
        
        Public Event GetNewsHTMLCompleted As GetNewsHTMLCompletedEventHandler
        
        Public Event GetWebSearchGridKeyLocationCompleted As GetWebSearchGridKeyLocationCompletedEventHandler
        
        Public Event GetOldAndNewRateComparisonsCompleted As GetOldAndNewRateComparisonsCompletedEventHandler
        
        Public Event GetChargeTaxOnSettingsCompleted As GetChargeTaxOnSettingsCompletedEventHandler
        
        Public Event SaveChargeTaxOnSettingsCompleted As SaveChargeTaxOnSettingsCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic binds SavePricingUpgradeReportCompleted here too, because case is ignored.
        ''' Reflection must use the exact spelling with the lowercase p.
        ''' </summary>
        Public Event SavepricingUpgradeReportCompleted As SavepricingUpgradeReportCompletedEventHandler
        
        Public Event GetBookingRateDetailsCompleted As GetBookingRateDetailsCompletedEventHandler
        
        Public Event RecalculateBaseBookingFeeCompleted As RecalculateBaseBookingFeeCompletedEventHandler
        
        Public Event CalculateCreditCardBookingFeeCompleted As CalculateCreditCardBookingFeeCompletedEventHandler
        
        ''' <summary>
        ''' GetBaseRateExTaxFromTotalIncTaxCompleted, CalculateCreditCardBookingFeeCompleted and
        ''' RecalculateBaseBookingFeeCompleted are three separate events. A handler for one is not
        ''' invoked by a raise of another.
        ''' </summary>
        Public Event GetBaseRateExTaxFromTotalIncTaxCompleted As GetBaseRateExTaxFromTotalIncTaxCompletedEventHandler
        
        Public Event SendGuestConfirmationCompleted As SendGuestConfirmationCompletedEventHandler
        
        Public Event EmailQuoteCompleted As EmailQuoteCompletedEventHandler
        
        Public Event CopyTaxableSettingsToAllPropertiesCompleted As CopyTaxableSettingsToAllPropertiesCompletedEventHandler
        
        Public Event SaveExtraCompleted As SaveExtraCompletedEventHandler
        
        Public Event SaveBookingBaseRatesCompleted As SaveBookingBaseRatesCompletedEventHandler
        
        Public Event SaveBookingBaseRateCompleted As SaveBookingBaseRateCompletedEventHandler
        
        ''' <summary>
        ''' Last event in the class. Like every event declared here it is instance-level and raised
        ''' only from inside Cylavio, and removing its handlers before dropping a long-lived proxy
        ''' releases the subscribers it holds.
        ''' </summary>
        Public Event QBExport_InvoicesCompleted As QBExport_InvoicesCompletedEventHandler
        
    End Class
    
End Namespace
