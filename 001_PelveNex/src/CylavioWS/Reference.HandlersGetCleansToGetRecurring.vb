' Declares the handler types through which callers receive the results of background web service
' requests, one for each request from GetCleansToAssignEscrow through
' GetRecurringEscrowPaymentsLog. Each type requires a handler to take the sender as Object and
' then the args type named for the same request, so every completion event is tied to exactly one
' args type. No code runs here; the types only shape events and the handlers attached to them. The
' declarations are in ordinal name order, which puts uppercase letters ahead of lowercase ones and
' digits ahead of both.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    ''' <summary>
    ''' Every declaration here carries the generator attribute, so regenerating the service
    ''' reference rewrites this whole file and drops any hand edits. Keep custom handling in
    ''' separate files. Each delegate is the handler signature for one background request's
    ''' completion event, and its second parameter names that request's own event-args type. Option
    ''' Strict Off applies to this file only, and any project root namespace is put in front of
    ''' PelveNex.CylavioWS in the full type names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCleansToAssignEscrowCompletedEventHandler(ByVal sender As Object, ByVal e As GetCleansToAssignEscrowCompletedEventArgs)
    
    ''' <summary>
    ''' Declaring a delegate defines a class deriving from MulticastDelegate, so this type gets
    ''' Invoke, BeginInvoke and EndInvoke with the same two parameters. A handler attached to the
    ''' GetCommunityList completion event must accept them in this order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCommunityListCompletedEventHandler(ByVal sender As Object, ByVal e As GetCommunityListCompletedEventArgs)
    
    ''' <summary>
    ''' GetContactCategories is listed before GetContact because the names first differ at the
    ''' letter after GetContactC, where a sorts before o.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetContactCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetContactCategoriesCompletedEventArgs)
    
    ''' <summary>
    ''' The sender is typed Object, so a handler that needs the raising object must cast it. TryCast
    ''' gives Nothing instead of throwing when the sender is of some other type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetContactCompletedEventHandler(ByVal sender As Object, ByVal e As GetContactCompletedEventArgs)
    
    ''' <summary>
    ''' Relaxed delegate conversion lets a method taking (Object, Object) attach here, since the
    ''' args type widens to Object. The handler then cannot reach the args members until it casts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetContactFormCompletedEventHandler(ByVal sender As Object, ByVal e As GetContactFormCompletedEventArgs)
    
    ''' <summary>
    ''' The name is kept exactly as the request name stands. Searching for GetContactIDFromFileAs
    ''' finds both this delegate and its args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetContactIDFromFileAsCompletedEventHandler(ByVal sender As Object, ByVal e As GetContactIDFromFileAsCompletedEventArgs)
    
    ''' <summary>
    ''' GetContactSubCategories sorts ahead of GetContactSummary because the names first differ at
    ''' Sub versus Sum, and b comes before m.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetContactSubCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetContactSubCategoriesCompletedEventArgs)
    
    ''' <summary>
    ''' A relaxed conversion also lets a Sub with no parameters be attached through AddressOf. This
    ''' suits a handler that only needs to know the request finished and ignores both sender and
    ''' result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetContactSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As GetContactSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' This type and GetContactsCompletedEventHandler have different second parameters, so a
    ''' handler written for one will not attach to the other's event unless its args parameter
    ''' changes. It is listed first because, after GetContacts, A precedes C.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetContactsAgentsOnlyCompletedEventHandler(ByVal sender As Object, ByVal e As GetContactsAgentsOnlyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetContactsCompletedEventHandler(ByVal sender As Object, ByVal e As GetContactsCompletedEventArgs)
    
    ''' <summary>
    ''' Invoking the delegate runs each attached handler in the order it was added. If one throws,
    ''' the handlers after it do not run for that invocation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCountriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCountriesCompletedEventArgs)
    
    ''' <summary>
    ''' GetCurrencies sorts before GetCurrencyConversions because the names part after GetCurrenc,
    ''' where i precedes y.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCurrenciesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrenciesCompletedEventArgs)
    
    ''' <summary>
    ''' Delegate instances are immutable, so adding a handler combines the old list and the new
    ''' handler into a new instance. A copy of the list taken earlier keeps its old set of handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCurrencyConversionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrencyConversionsCompletedEventArgs)
    
    ''' <summary>
    ''' RemoveHandler matches on target object and method, so a fresh AddressOf for the same method
    ''' on the same instance removes the handler that was added. Removing a handler that was never
    ''' added does nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCurrencyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrencyListCompletedEventArgs)
    
    ''' <summary>
    ''' RaiseEvent on an event of this type does nothing when no handler is attached, because Visual
    ''' Basic checks the backing delegate for Nothing before invoking it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCustomWebPagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomWebPagesCompletedEventArgs)
    
    ''' <summary>
    ''' GetDashboard and GetDashboardSchedule are separate requests with separate args types, so a
    ''' handler for one will not compile against the other's event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDashboardCompletedEventHandler(ByVal sender As Object, ByVal e As GetDashboardCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDashboardScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As GetDashboardScheduleCompletedEventArgs)
    
    ''' <summary>
    ''' Because the delegate is a Sub, the handler returns nothing to whoever raised the event. Any
    ''' value it works out from the args must be stored by the handler itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDateBandInfoForAddBookingCompletedEventHandler(ByVal sender As Object, ByVal e As GetDateBandInfoForAddBookingCompletedEventArgs)
    
    ''' <summary>
    ''' GetDefaultBookingCategories comes before GetDefaultBookingCategoryID because the names part
    ''' after GetDefaultBookingCategor, where i precedes y.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDefaultBookingCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetDefaultBookingCategoriesCompletedEventArgs)
    
    ''' <summary>
    ''' A method can bind to an event of this type through a Handles clause on a WithEvents
    ''' variable. Its signature must fit this delegate, either exactly or in a relaxed form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDefaultBookingCategoryIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetDefaultBookingCategoryIDCompletedEventArgs)
    
    ''' <summary>
    ''' Each handler runs on whichever thread invokes the delegate. The declaration moves no work to
    ''' another thread, so any thread switch comes from the code that raises the event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDefaultCleanerCompletedEventHandler(ByVal sender As Object, ByVal e As GetDefaultCleanerCompletedEventArgs)
    
    ''' <summary>
    ''' Ordinal order gives GetDescription, GetDescriptionSet, GetDescriptionSetNames,
    ''' GetDescriptionSets, then GetDescriptions. The C of Completed sorts before S and N, N sorts
    ''' before lowercase s, and uppercase S after GetDescription precedes lowercase s.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As GetDescriptionCompletedEventArgs)
    
    ''' <summary>
    ''' The five description requests each have their own delegate. One method can serve several of
    ''' them only if its second parameter is Object; otherwise a separate handler is needed for each
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDescriptionSetCompletedEventHandler(ByVal sender As Object, ByVal e As GetDescriptionSetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDescriptionSetNamesCompletedEventHandler(ByVal sender As Object, ByVal e As GetDescriptionSetNamesCompletedEventArgs)
    
    ''' <summary>
    ''' Visual Basic does not convert one delegate type to another, even when their signatures
    ''' agree. To pass one as the other, create it with New and AddressOf on the first delegate's
    ''' Invoke method.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDescriptionSetsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDescriptionSetsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDescriptionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDescriptionsCompletedEventArgs)
    
    ''' <summary>
    ''' GetDomainName and GetDomainNames complete with different args types, so code that moves
    ''' between the single and plural request must also change its handler signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDomainNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetDomainNameCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetDomainNamesCompletedEventHandler(ByVal sender As Object, ByVal e As GetDomainNamesCompletedEventArgs)
    
    ''' <summary>
    ''' GetEmailTemplateCategories, GetEmailTemplateHTML and GetEmailTemplates follow ordinal order
    ''' after GetEmailTemplate: uppercase C, then uppercase H, then lowercase s.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEmailTemplateCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetEmailTemplateCategoriesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEmailTemplateHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetEmailTemplateHTMLCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEmailTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetEmailTemplatesCompletedEventArgs)
    
    ''' <summary>
    ''' Uppercase runs such as HTML are kept as the request name has them, so this delegate and its
    ''' args type differ only in their last word.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEmbedCodesIncludeHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetEmbedCodesIncludeHTMLCompletedEventArgs)
    
    ''' <summary>
    ''' A handler gets only sender and args. Any other context, such as what was asked for, must
    ''' come from the args object or from state the caller kept when it started the request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEnquiriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetEnquiriesCompletedEventArgs)
    
    ''' <summary>
    ''' The six GetEscrow requests sit together in the order Account, AddPaymentDetails,
    ''' AnnualAccount, Categories, LastMonthEnd, ReportHeaders. GetCleansToAssignEscrow and the
    ''' recurring escrow delegates share the topic but sort elsewhere by name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEscrowAccountCompletedEventHandler(ByVal sender As Object, ByVal e As GetEscrowAccountCompletedEventArgs)
    
    ''' <summary>
    ''' GetEscrowAccount precedes GetEscrowAddPaymentDetails because the names part after
    ''' GetEscrowA, where c sorts before d.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEscrowAddPaymentDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetEscrowAddPaymentDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler may detach itself while it runs, and the invocation still calls every handler that
    ''' was in the list when it began, because that list instance never changes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEscrowAnnualAccountCompletedEventHandler(ByVal sender As Object, ByVal e As GetEscrowAnnualAccountCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEscrowCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetEscrowCategoriesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEscrowLastMonthEndCompletedEventHandler(ByVal sender As Object, ByVal e As GetEscrowLastMonthEndCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEscrowReportHeadersCompletedEventHandler(ByVal sender As Object, ByVal e As GetEscrowReportHeadersCompletedEventArgs)
    
    ''' <summary>
    ''' On .NET Core and later, calling BeginInvoke on this delegate type throws
    ''' PlatformNotSupportedException, so asynchronous invocation through the delegate itself works
    ''' only on .NET Framework.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetExchangeRateCompletedEventHandler(ByVal sender As Object, ByVal e As GetExchangeRateCompletedEventArgs)
    
    ''' <summary>
    ''' Attaching the same method twice registers it twice, so it runs twice for each completion.
    ''' One RemoveHandler call takes away only one of the two entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetFutureBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetFutureBookingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetGeneralRateSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetGeneralRateSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' Settings requests such as this one and GetGeneralRateSettings each need their own handler
    ''' type. Sharing the word Settings does not give them a shared signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetGlobalQuoteSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetGlobalQuoteSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' This is one of many property list requests here, along with GetHAPropertyList,
    ''' GetOwnerPropertyList and GetQASelectPropertyList. Each is a separate delegate type, so one
    ''' handler can cover them all only by taking Object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetGooglePropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetGooglePropertyListCompletedEventArgs)
    
    ''' <summary>
    ''' GetGuestPaymentsAndBalanceDateInfo is listed before GetGuestPayments because, after
    ''' GetGuestPayments, the next letters are A and C.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetGuestPaymentsAndBalanceDateInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetGuestPaymentsAndBalanceDateInfoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetGuestPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetGuestPaymentsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetGuestReviewsCompletedEventHandler(ByVal sender As Object, ByVal e As GetGuestReviewsCompletedEventArgs)
    
    ''' <summary>
    ''' GetHAPropertyList sorts before GetHomePageBottomParagraph because, at the letter after GetH,
    ''' uppercase A precedes lowercase o.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetHAPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetHAPropertyListCompletedEventArgs)
    
    ''' <summary>
    ''' The bottom paragraph request comes before the top one only because of their names, with B
    ''' before T. They stay separate types with separate args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetHomePageBottomParagraphCompletedEventHandler(ByVal sender As Object, ByVal e As GetHomePageBottomParagraphCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetHomePageTopParagraphCompletedEventHandler(ByVal sender As Object, ByVal e As GetHomePageTopParagraphCompletedEventArgs)
    
    ''' <summary>
    ''' GetIPAddress comes before GetImageLibraryList because uppercase P has a lower code than
    ''' lowercase m. Case matters when scanning this list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetIPAddressCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPAddressCompletedEventArgs)
    
    ''' <summary>
    ''' GetImageLibraryList sorts before GetImageList because, after GetImageLi, b comes before s.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetImageLibraryListCompletedEventHandler(ByVal sender As Object, ByVal e As GetImageLibraryListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetImageListCompletedEventHandler(ByVal sender As Object, ByVal e As GetImageListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetInventoryCompletedEventHandler(ByVal sender As Object, ByVal e As GetInventoryCompletedEventArgs)
    
    ''' <summary>
    ''' GetLocationList and GetLocations are unrelated types to the compiler despite their similar
    ''' names. Uppercase L sorts before lowercase s, so the list request comes first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetLocationListCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocationListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetLocationsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocationsCompletedEventArgs)
    
    ''' <summary>
    ''' A lambda can act as the handler, as in AddHandler followed by Sub(s, e) and a body. Its
    ''' parameters take their types from this delegate, so e is typed as
    ''' GetLogonAuditCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetLogonAuditCompletedEventHandler(ByVal sender As Object, ByVal e As GetLogonAuditCompletedEventArgs)
    
    ''' <summary>
    ''' The thirteen MC delegates, from GetMCAllBookings through GetMCTaxReport, form the largest
    ''' group here. They sort before GetMandatoryQuoteAdditions because uppercase C precedes
    ''' lowercase a.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCAllBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCAllBookingsCompletedEventArgs)
    
    ''' <summary>
    ''' GetMCAllBookings comes before GetMCAllowOwnerToEditDetails because, after GetMCAll,
    ''' uppercase B precedes lowercase o.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCAllowOwnerToEditDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCAllowOwnerToEditDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCAndSupplierPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCAndSupplierPropertyListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCBookingScheduleAccessCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCBookingScheduleAccessCompletedEventArgs)
    
    ''' <summary>
    ''' GetMCCompletedEventHandler sits between GetMCBookingScheduleAccess and GetMCCreditCardList
    ''' because its name continues with C after GetMC, and Co sorts before Cr.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCCreditCardListCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCCreditCardListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' The signature carries none of the request's inputs. If several of these requests run at
    ''' once, a handler can tell their results apart only through the sender, the args object or
    ''' state the caller keeps.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCFromPropertyIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCFromPropertyIDCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCLogoURLCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCLogoURLCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCPropertyRatesAssignmentCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCPropertyRatesAssignmentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCRequestsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCRequestsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCTaxReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCTaxReportCompletedEventArgs)
    
    ''' <summary>
    ''' Quote additions come from six requests: GetMandatoryQuoteAdditions,
    ''' GetOptionalQuoteAdditions, GetOptionalQuoteAdditionsForOnlineBooking, GetQuoteAdditions,
    ''' GetQuoteAdditionsForFilter and GetQuoteAdditions_Property. Each has a delegate of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMandatoryQuoteAdditionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMandatoryQuoteAdditionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMediaPlayersCompletedEventHandler(ByVal sender As Object, ByVal e As GetMediaPlayersCompletedEventArgs)
    
    ''' <summary>
    ''' GetMoveAOABookingDetails and GetPropertyAOADetails both contain AOA, but their handler types
    ''' are unrelated and cannot be swapped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMoveAOABookingDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMoveAOABookingDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetNewItemsCompletedEventHandler(ByVal sender As Object, ByVal e As GetNewItemsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetNewsHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetNewsHTMLCompletedEventArgs)
    
    ''' <summary>
    ''' GetNotificationMessage sorts before GetNotifications because uppercase M precedes lowercase
    ''' s.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetNotificationMessageCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotificationMessageCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetNotificationsCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotificationsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOccupancyReportsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOccupancyReportsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOldAndNewRateComparisonsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOldAndNewRateComparisonsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOnlineBookingSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineBookingSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOptionalQuoteAdditionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOptionalQuoteAdditionsCompletedEventArgs)
    
    ''' <summary>
    ''' This type and GetOptionalQuoteAdditionsCompletedEventHandler are distinct even though one
    ''' name extends the other. Switching requests means switching the handler's args parameter too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOptionalQuoteAdditionsForOnlineBookingCompletedEventHandler(ByVal sender As Object, ByVal e As GetOptionalQuoteAdditionsForOnlineBookingCompletedEventArgs)
    
    ''' <summary>
    ''' Digits sort before letters in ordinal order, so GetOwner1099Settings heads the group of ten
    ''' owner delegates, ahead of GetOwnerAccountAudit. The digits are part of the name as it
    ''' stands.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwner1099SettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwner1099SettingsCompletedEventArgs)
    
    ''' <summary>
    ''' GetOwnerAccountAudit, GetOwnerAccountBalance and GetOwnerAccountPropertyListToEmailAllOwners
    ''' first differ at the letter after GetOwnerAccount, which is A, B and P in turn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwnerAccountAuditCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerAccountAuditCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwnerAccountBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerAccountBalanceCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwnerAccountPropertyListToEmailAllOwnersCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerAccountPropertyListToEmailAllOwnersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwnerContactDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerContactDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwnerDateAddedCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerDateAddedCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwnerDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwnerMinimumEscrowBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerMinimumEscrowBalanceCompletedEventArgs)
    
    ''' <summary>
    ''' GetOwnerPMVersion sorts before GetOwnerPropertyList because, after GetOwnerP, uppercase M
    ''' precedes lowercase r.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwnerPMVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerPMVersionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwnerPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerPropertyListCompletedEventArgs)
    
    ''' <summary>
    ''' GetPLBookings precedes GetPartyMembers because, at the letter after GetP, uppercase L has a
    ''' lower code than lowercase a.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPLBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPLBookingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPartyMembersCompletedEventHandler(ByVal sender As Object, ByVal e As GetPartyMembersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPaymentsDueToOwnerReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentsDueToOwnerReportCompletedEventArgs)
    
    ''' <summary>
    ''' GetPlainTextDescription completes through its own args type, separate from those of
    ''' GetDescription and GetDescriptions, so their handlers are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPlainTextDescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As GetPlainTextDescriptionCompletedEventArgs)
    
    ''' <summary>
    ''' GetPropertiesAvailableForCylavioBookings opens the property group because, after GetPropert,
    ''' i sorts before y.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertiesAvailableForCylavioBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertiesAvailableForCylavioBookingsCompletedEventArgs)
    
    ''' <summary>
    ''' GetPropertyAOADetails precedes GetPropertyAddress because uppercase O sorts before lowercase
    ''' d.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyAOADetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyAOADetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyAddressCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyAddressCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyAvailabilityListCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyAvailabilityListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyClassesCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyClassesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyCommentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyCommentsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyCountCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyDescriptionKeyElementsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyDescriptionKeyElementsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyIDFromMCPropertyNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyIDFromMCPropertyNameCompletedEventArgs)
    
    ''' <summary>
    ''' GetPropertyList2 sorts ahead of GetPropertyList because the digit 2 has a lower code than
    ''' the C of Completed. The two are separate requests with separate args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyList2CompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyList2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyListCompletedEventArgs)
    
    ''' <summary>
    ''' After GetPropertyList, the three list variants follow in the order C, F, S: the plain
    ''' request, then ForBatchInvoices, then Summary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyListForBatchInvoicesCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyListForBatchInvoicesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyListSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyListSummaryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyLocationCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyLocationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyNameFromPropertyIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyNameFromPropertyIDCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyRateSetCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyRateSetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertySortMethodCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertySortMethodCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyTaxRatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyTaxRatesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyTemplateListCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyTemplateListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyTypesCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyTypesCompletedEventArgs)
    
    ''' <summary>
    ''' GetPropertyWebDisplayOptions precedes GetPropertyWebsiteSortOrder because uppercase D sorts
    ''' before lowercase s.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyWebDisplayOptionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyWebDisplayOptionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyWebsiteSortOrderCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyWebsiteSortOrderCompletedEventArgs)
    
    ''' <summary>
    ''' GetQASelectPropertyList sorts before GetQuickPropertySetup because uppercase A precedes
    ''' lowercase u.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetQASelectPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetQASelectPropertyListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetQuickPropertySetupCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuickPropertySetupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetQuoteAdditionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuoteAdditionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetQuoteAdditionsForFilterCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuoteAdditionsForFilterCompletedEventArgs)
    
    ''' <summary>
    ''' The underscore stays in the name as given. It sorts after the F of
    ''' GetQuoteAdditionsForFilter because the underscore has a higher code than any uppercase
    ''' letter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetQuoteAdditions_PropertyCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuoteAdditions_PropertyCompletedEventArgs)
    
    ''' <summary>
    ''' GetQuote comes after the quote additions entries because, after GetQuote, their next letter
    ''' is A and this one's is the C of Completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetQuoteCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuoteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetQuoteToBookingCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuoteToBookingCodeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetQuoteToBookingHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuoteToBookingHTMLCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetQuoteTypesCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuoteTypesCompletedEventArgs)
    
    ''' <summary>
    ''' GetQuoteTypes sorts before GetQuotesOrPendingAgentBookings because uppercase T precedes
    ''' lowercase s.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetQuotesOrPendingAgentBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuotesOrPendingAgentBookingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetRateBandsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRateBandsCompletedEventArgs)
    
    ''' <summary>
    ''' The name is spelled as it stands, Monthy included, and its args type uses the same spelling,
    ''' so both must be referenced exactly that way. It sorts before GetRateSets because uppercase W
    ''' precedes lowercase s.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetRateSetWeeklyDailyMonthyCompletedEventHandler(ByVal sender As Object, ByVal e As GetRateSetWeeklyDailyMonthyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetRateSetsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRateSetsCompletedEventArgs)
    
    ''' <summary>
    ''' GetRecurringEscrowPayments and GetRecurringEscrowPaymentsLog end the list. The shorter name
    ''' comes first because Completed begins with C and Log with L.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetRecurringEscrowPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRecurringEscrowPaymentsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler removed before the completion is raised is not called for it, and one added
    ''' afterwards misses it. Invoking uses only the handlers present at that moment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetRecurringEscrowPaymentsLogCompletedEventHandler(ByVal sender As Object, ByVal e As GetRecurringEscrowPaymentsLogCompletedEventArgs)
    
End Namespace
