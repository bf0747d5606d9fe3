' Declares only delegate types, and each pairs an Object sender with the completion args type that
' carries its own operation's name. No method bodies run here. These types fix the shape a
' subscriber must match before it can attach to the matching completion event. Because every
' delegate is a Sub with no return value, a handler receives data only through sender and e, and
' can hand nothing back to the code that raised the event. The types are Public, so renaming or
' retyping any of them breaks each subscriber that names it, and that break shows at compile time
' rather than at run time.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    ''' <summary>
    ''' Each delegate in this namespace is the signature a handler needs to receive the completion
    ''' event of one asynchronous service operation. Its second parameter is the event-args type
    ''' named after that same operation, so the compiler rejects a handler written for a different
    ''' operation. Keep that one-to-one pairing when adding or renaming entries, because every
    ''' AddHandler or Handles site depends on the exact parameter types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBookingBaseRateCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBookingBaseRateCompletedEventArgs)
    
    ''' <summary>
    ''' This plural delegate is separate from the singular one above it. A handler for the
    ''' single-rate completion never sees the batch save finish, and the reverse also holds. The
    ''' same split applies to the other singular and plural pairs in this file, such as contacts,
    ''' cleans, descriptions, quotes and guest payments.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBookingBaseRatesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBookingBaseRatesCompletedEventArgs)
    
    ''' <summary>
    ''' Delegates are multicast, so every handler attached to the matching event runs when the call
    ''' completes. Attaching the same handler twice, for example each time a form is opened, makes
    ''' it run twice for one completion unless it is removed first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBookingCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBookingCategoriesCompletedEventArgs)
    
    ''' <summary>
    ''' The requirements and categories completions are separate types. A method written for
    ''' SaveBookingCategoriesCompletedEventHandler cannot be reused here without a second method
    ''' that takes SaveBookingRequirementsCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBookingRequirementsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBookingRequirementsCompletedEventArgs)
    
    ''' <summary>
    ''' The sender parameter is typed Object, so a handler that needs the object that raised the
    ''' event must cast it. This signature makes no promise about the runtime type of sender.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBookingsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveBookingsMadeForSuppliers is not a variant of SaveBookings above. Each name binds a
    ''' different args type, so subscribing to one never reports the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBookingsMadeForSuppliersCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBookingsMadeForSuppliersCompletedEventArgs)
    
    ''' <summary>
    ''' SaveCCEmailTemplates, SaveCRSEmailTemplates and SaveEmailTemplates each have their own
    ''' delegate. Code that saves all three needs three handler methods, one per args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCCEmailTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCCEmailTemplatesCompletedEventArgs)
    
    ''' <summary>
    ''' SaveCCFormSetting and SaveCCFormSettings differ by one letter. Wiring a handler to the wrong
    ''' event compiles only if its args type matches, and that check is what catches this mix-up.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCCFormSettingCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCCFormSettingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCCFormSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCCFormSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveCCPayments has no singular counterpart in this file, unlike SaveGuestPayment and
    ''' SaveGuestPayments further down, so there is no per-item completion to subscribe to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCCPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCCPaymentsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCRSEmailTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCRSEmailTemplatesCompletedEventArgs)
    
    ''' <summary>
    ''' SaveChargeTaxOnSettings comes after the SaveCC and SaveCRS entries because, at the sixth
    ''' character, uppercase C (67) and R (82) sort before lowercase h (104) in ordinal order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveChargeTaxOnSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveChargeTaxOnSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveCylavioBookingsList shares no type with SaveBookings or SavePLBookings. These are three
    ''' completions with three args types and no common handler signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCylavioBookingsListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCylavioBookingsListCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers attached to this event run in the order they were added, because a multicast
    ''' delegate keeps its invocation list in attachment order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCleanCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCleanCompletedEventArgs)
    
    ''' <summary>
    ''' If one handler in the invocation list throws, the handlers after it are not called for that
    ''' completion, so a handler that can fail should catch its own exceptions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCleansCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCleansCompletedEventArgs)
    
    ''' <summary>
    ''' SaveContact, SaveContactForm and SaveContacts are three separate completions. At the type
    ''' level, the Form variant is neither a single-item nor a batch form of the other two.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveContactCompletedEventHandler(ByVal sender As Object, ByVal e As SaveContactCompletedEventArgs)
    
    ''' <summary>
    ''' RemoveHandler must name the same method and target object as the AddHandler it undoes. A
    ''' lambda written out again at the RemoveHandler site is a new delegate and detaches nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveContactFormCompletedEventHandler(ByVal sender As Object, ByVal e As SaveContactFormCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveContactsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveContactsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveCurrencyConversion, SaveCurrencyConversions and SetDefaultCurrencyConversion further
    ''' down each report through a separate delegate, so a handler for one never runs for another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCurrencyConversionCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCurrencyConversionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCurrencyConversionsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCurrencyConversionsCompletedEventArgs)
    
    ''' <summary>
    ''' Calling a variable of this type while it holds Nothing throws NullReferenceException, so
    ''' check a stored handler for Nothing before invoking it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCustomWebPageCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCustomWebPageCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveCustomWebPagesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCustomWebPagesCompletedEventArgs)
    
    ''' <summary>
    ''' SaveDefaultBookingCategories and SaveBookingCategories near the top are distinct types, and
    ''' a handler for one does not observe completion of the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveDefaultBookingCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveDefaultBookingCategoriesCompletedEventArgs)
    
    ''' <summary>
    ''' SaveDescription is separate from SavePlainTextDescription, UpdateDescriptionSet and
    ''' SaveWebImageDescriptions below. Each has its own args type despite the shared word in the
    ''' name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveDescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As SaveDescriptionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveDescriptionsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveDescriptionsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveEmailTemplate, SaveEmailTemplateHTML and SaveEmailTemplates are three completions, and
    ''' SendEmailTemplate further down is a fourth with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveEmailTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As SaveEmailTemplateCompletedEventArgs)
    
    ''' <summary>
    ''' The HTML suffix marks a separate delegate here, as it does for SaveEmbedCodesIncludeHTML and
    ''' SaveQuoteToBookingHTML. None of them shares a handler signature with a name that lacks the
    ''' suffix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveEmailTemplateHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As SaveEmailTemplateHTMLCompletedEventArgs)
    
    ''' <summary>
    ''' A handler declared with Handles on a WithEvents field is attached when an instance is
    ''' assigned to that field. It is detached when the field is reassigned or set to Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveEmailTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveEmailTemplatesCompletedEventArgs)
    
    ''' <summary>
    ''' This signature carries nothing that says which thread raised the event, so a handler that
    ''' touches controls must not assume it runs on the UI thread.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveEmbedCodesIncludeHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As SaveEmbedCodesIncludeHTMLCompletedEventArgs)
    
    ''' <summary>
    ''' SaveEscrowCategories is unrelated by type to the booking category delegates, so category
    ''' handlers cannot be swapped between the two.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveEscrowCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveEscrowCategoriesCompletedEventArgs)
    
    ''' <summary>
    ''' SaveExtra has only the singular form in this file, so there is no batch completion to
    ''' subscribe to for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveExtraCompletedEventHandler(ByVal sender As Object, ByVal e As SaveExtraCompletedEventArgs)
    
    ''' <summary>
    ''' SaveGeneralRateSetting and SaveGeneralRateSettings are separate types, as are the
    ''' GlobalQuoteSetting pair below. Pick the delegate that matches the call actually started.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveGeneralRateSettingCompletedEventHandler(ByVal sender As Object, ByVal e As SaveGeneralRateSettingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveGeneralRateSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveGeneralRateSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' The event source keeps a reference to each handler attached with AddHandler. The subscriber
    ''' therefore stays alive as long as the source does, unless RemoveHandler is called.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveGlobalQuoteSettingCompletedEventHandler(ByVal sender As Object, ByVal e As SaveGlobalQuoteSettingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveGlobalQuoteSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveGlobalQuoteSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' The guest payment pair is distinct from View_GuestPayments further down, which also has its
    ''' own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveGuestPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As SaveGuestPaymentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveGuestPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveGuestPaymentsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveGuestReview and SaveGuestReviews declare no shared base signature here, so code that
    ''' reacts to both needs one method per args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveGuestReviewCompletedEventHandler(ByVal sender As Object, ByVal e As SaveGuestReviewCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveGuestReviewsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveGuestReviewsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveHAPropertyList stands alone and is unrelated by type to the property detail, location
    ''' and web display delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveHAPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveHAPropertyListCompletedEventArgs)
    
    ''' <summary>
    ''' SaveHomePageBottomParagraph and SaveHomePageTopParagraph are independent events, and the
    ''' completion of one reports nothing about the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveHomePageBottomParagraphCompletedEventHandler(ByVal sender As Object, ByVal e As SaveHomePageBottomParagraphCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveHomePageTopParagraphCompletedEventHandler(ByVal sender As Object, ByVal e As SaveHomePageTopParagraphCompletedEventArgs)
    
    ''' <summary>
    ''' SaveImages, UpdateUploadedImage and UpdateUploadedImages each have their own delegate, so
    ''' image save and image update completions are observed separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveImagesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveImagesCompletedEventArgs)
    
    ''' <summary>
    ''' SaveInventoryItem has no plural form here, so only this single signature exists for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveInventoryItemCompletedEventHandler(ByVal sender As Object, ByVal e As SaveInventoryItemCompletedEventArgs)
    
    ''' <summary>
    ''' The MC-prefixed delegates, from SaveMCCreditCardList through SaveMCSettings, are separate
    ''' types with no shared args base declared in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveMCCreditCardListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveMCCreditCardListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveMCOwnerDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveMCOwnerDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' In both the delegate name and the args type name, the trailing s is the only difference
    ''' between Assignment and Assignments, so check it when wiring handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveMCPropertyRatesAssignmentCompletedEventHandler(ByVal sender As Object, ByVal e As SaveMCPropertyRatesAssignmentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveMCPropertyRatesAssignmentsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveMCPropertyRatesAssignmentsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveMCRateBand and SaveMCRateBands are a pair. Neither is related by type to UpdateRateSet
    ''' or WEBSaveRates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveMCRateBandCompletedEventHandler(ByVal sender As Object, ByVal e As SaveMCRateBandCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveMCRateBandsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveMCRateBandsCompletedEventArgs)
    
    ''' <summary>
    ''' Each settings delegate in this file carries its own args type, so none of them can stand in
    ''' for another, however similar the names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveMCSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveMCSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveNewsItem and SaveNewsItems follow the same split, with separate args types for the
    ''' single and batch completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveNewsItemCompletedEventHandler(ByVal sender As Object, ByVal e As SaveNewsItemCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveNewsItemsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveNewsItemsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveOnlineBookingSettings reports only its own completion. Handlers for the web settings or
    ''' booking delegates do not run for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveOnlineBookingSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveOnlineBookingSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' The digits in SaveOwner1099Settings are part of the identifier, and the delegate and args
    ''' type names must match them exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveOwner1099SettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveOwner1099SettingsCompletedEventArgs)
    
    ''' <summary>
    ''' SavePLBookings is separate from SaveBookings and SaveCylavioBookingsList, and each of the
    ''' three needs its own subscription.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavePLBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As SavePLBookingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavePaidByTOCompletedEventHandler(ByVal sender As Object, ByVal e As SavePaidByTOCompletedEventArgs)
    
    ''' <summary>
    ''' SavePartyMembers and UpdatePartyMember further down differ in verb, in number and in args
    ''' type, so neither handler signature fits the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavePartyMembersCompletedEventHandler(ByVal sender As Object, ByVal e As SavePartyMembersCompletedEventArgs)
    
    ''' <summary>
    ''' SavePlainTextDescription does not report through SaveDescriptionCompletedEventHandler, so
    ''' code that saves both kinds of description needs both handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavePlainTextDescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As SavePlainTextDescriptionCompletedEventArgs)
    
    ''' <summary>
    ''' Delegates ending in DS are distinct from their unsuffixed counterparts, for example
    ''' SavePropertyLocation and SavePropertyLocationDS. Each is bound to its own args type, so one
    ''' handler cannot serve both without a second method whose parameter type matches.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavePropertyDetailsDSCompletedEventHandler(ByVal sender As Object, ByVal e As SavePropertyDetailsDSCompletedEventArgs)
    
    ''' <summary>
    ''' SavePropertyLocation and SaveWebsiteLocation further down are unrelated types, even though
    ''' both names contain Location.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavePropertyLocationCompletedEventHandler(ByVal sender As Object, ByVal e As SavePropertyLocationCompletedEventArgs)
    
    ''' <summary>
    ''' Not every operation has both forms. SavePropertyDetailsDS has no unsuffixed twin in this
    ''' file, whereas SavePropertyLocationDS does.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavePropertyLocationDSCompletedEventHandler(ByVal sender As Object, ByVal e As SavePropertyLocationDSCompletedEventArgs)
    
    ''' <summary>
    ''' SavePropertyWebDisplayOptions and its DS variant are the second unsuffixed-and-DS pair,
    ''' after property location. Theme settings form the third.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavePropertyWebDisplayOptionsCompletedEventHandler(ByVal sender As Object, ByVal e As SavePropertyWebDisplayOptionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavePropertyWebDisplayOptionsDSCompletedEventHandler(ByVal sender As Object, ByVal e As SavePropertyWebDisplayOptionsDSCompletedEventArgs)
    
    ''' <summary>
    ''' This name spells Website with a lower-case s, while SaveWebSiteThemeSettings uses WebSite.
    ''' VB identifiers ignore case, so two names differing only in that letter would clash.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavePropertyWebsiteSortOrderCompletedEventHandler(ByVal sender As Object, ByVal e As SavePropertyWebsiteSortOrderCompletedEventArgs)
    
    ''' <summary>
    ''' SaveQuickPropertySetup has its own args type, so handlers written for the property detail
    ''' delegates do not match it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveQuickPropertySetupCompletedEventHandler(ByVal sender As Object, ByVal e As SaveQuickPropertySetupCompletedEventArgs)
    
    ''' <summary>
    ''' Quote additions come in three forms: SaveQuoteAddition, SaveQuoteAdditions and
    ''' SaveQuoteAdditions_Property. Each has a distinct args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveQuoteAdditionCompletedEventHandler(ByVal sender As Object, ByVal e As SaveQuoteAdditionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveQuoteAdditionsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveQuoteAdditionsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveQuoteAdditions_Property takes its own args type, separate from SaveQuoteAdditions above.
    ''' Code that reacts to both completions needs a handler for each signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveQuoteAdditions_PropertyCompletedEventHandler(ByVal sender As Object, ByVal e As SaveQuoteAdditions_PropertyCompletedEventArgs)
    
    ''' <summary>
    ''' SaveQuote, SaveQuotes, SaveQuoteType and SaveQuoteToBookingHTML are four separate
    ''' completions, and subscribing to SaveQuote reports none of the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveQuoteCompletedEventHandler(ByVal sender As Object, ByVal e As SaveQuoteCompletedEventArgs)
    
    ''' <summary>
    ''' Because VB ignores case, SaveQuoteToBookingHTML and a name spelled SaveQuoteToBookingHtml
    ''' would be the same identifier and could not coexist.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveQuoteToBookingHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As SaveQuoteToBookingHTMLCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveQuoteTypeCompletedEventHandler(ByVal sender As Object, ByVal e As SaveQuoteTypeCompletedEventArgs)
    
    ''' <summary>
    ''' SaveQuotes completes separately from SaveGlobalQuoteSettings and the WEBSaveQuoteOption
    ''' delegates. The word Quote in a name does not imply a shared signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveQuotesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveQuotesCompletedEventArgs)
    
    ''' <summary>
    ''' SaveSchedule and SetBookingScheduleViewDays further down are distinct delegates, and each
    ''' needs its own handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As SaveScheduleCompletedEventArgs)
    
    ''' <summary>
    ''' A handler may be a Shared or an instance method. With AddressOf on an instance method, the
    ''' delegate holds that instance as its target.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveSupersiteAgentSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveSupersiteAgentSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveTaxLabels and SaveChargeTaxOnSettings both have Tax in their names but are separate
    ''' delegates with separate args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveTaxLabelsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveTaxLabelsCompletedEventArgs)
    
    ''' <summary>
    ''' Delegates are immutable, so Delegate.Combine builds a new delegate holding both invocation
    ''' lists and leaves the two originals unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveTermsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveTermsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveTestimonials has only a plural form, and there is no single-item testimonial delegate
    ''' here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveTestimonialsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveTestimonialsCompletedEventArgs)
    
    ''' <summary>
    ''' This settings completion and the test delegate further down are separate types, so a test
    ''' outcome never arrives through this one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveTwilioSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveTwilioSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveUserDetails has its own args type, distinct from UserHasRightsOverProperty further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveUserDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveUserDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' RemoveHandler removes only the last matching entry. A handler attached twice and removed
    ''' once still runs once per completion, so full detachment takes two removals.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveVoicemailCompletedEventHandler(ByVal sender As Object, ByVal e As SaveVoicemailCompletedEventArgs)
    
    ''' <summary>
    ''' SaveWebAdvancedSettings and SaveWebGeneralSettings are separate saves, and each reports only
    ''' its own completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveWebAdvancedSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWebAdvancedSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveWebGeneralSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWebGeneralSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveWebImageDescriptionsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWebImageDescriptionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveWebSEOCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWebSEOCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveWebSiteThemeSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWebSiteThemeSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' As with the other DS pairs, the theme-settings completion and its DS variant are separate
    ''' events with separate args types. Subscribing to one does not report the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveWebSiteThemeSettingsDSCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWebSiteThemeSettingsDSCompletedEventArgs)
    
    ''' <summary>
    ''' SaveWebsiteLocation and SaveWebsiteLocations follow the singular and plural split, each with
    ''' its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveWebsiteLocationCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWebsiteLocationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveWebsiteLocationsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWebsiteLocationsCompletedEventArgs)
    
    ''' <summary>
    ''' SaveWorksOrders and SendWOEmail are separate completions with different args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveWorksOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWorksOrdersCompletedEventArgs)
    
    ''' <summary>
    ''' SavepricingUpgradeReport sits after SaveWorksOrders, which is consistent with ordinal order,
    ''' where lowercase p (112) follows uppercase W (87).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SavepricingUpgradeReportCompletedEventHandler(ByVal sender As Object, ByVal e As SavepricingUpgradeReportCompletedEventArgs)
    
    ''' <summary>
    ''' SendBalanceDueReminder and SendBalanceDueReminders are the only Send pair with both forms.
    ''' Each other Send delegate here has a single form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SendBalanceDueReminderCompletedEventHandler(ByVal sender As Object, ByVal e As SendBalanceDueReminderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SendBalanceDueRemindersCompletedEventHandler(ByVal sender As Object, ByVal e As SendBalanceDueRemindersCompletedEventArgs)
    
    ''' <summary>
    ''' SendEmailTemplate is distinct from SaveEmailTemplate, so a handler for saving a template
    ''' does not run when a send completes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SendEmailTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As SendEmailTemplateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SendGuestConfirmationCompletedEventHandler(ByVal sender As Object, ByVal e As SendGuestConfirmationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SendReportToMCCompletedEventHandler(ByVal sender As Object, ByVal e As SendReportToMCCompletedEventArgs)
    
    ''' <summary>
    ''' For a stored delegate of this type, GetInvocationList().Length counts the attached handlers.
    ''' For example, a length of 3 means one completion runs three methods.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SendWOEmailCompletedEventHandler(ByVal sender As Object, ByVal e As SendWOEmailCompletedEventArgs)
    
    ''' <summary>
    ''' Completion of this call is reported only through this event. Code that reads the value it
    ''' sets must run from the handler, not straight after starting the call, or it can run before
    ''' the call has finished.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SetBookingScheduleViewDaysCompletedEventHandler(ByVal sender As Object, ByVal e As SetBookingScheduleViewDaysCompletedEventArgs)
    
    ''' <summary>
    ''' SetDefaultCurrencyConversion, SetDefaultInvoiceAccount and SetDefaultQuoteTemplate are three
    ''' separate completions despite the shared SetDefault prefix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SetDefaultCurrencyConversionCompletedEventHandler(ByVal sender As Object, ByVal e As SetDefaultCurrencyConversionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SetDefaultInvoiceAccountCompletedEventHandler(ByVal sender As Object, ByVal e As SetDefaultInvoiceAccountCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SetDefaultQuoteTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As SetDefaultQuoteTemplateCompletedEventArgs)
    
    ''' <summary>
    ''' SetDomainNameAsDefault is not part of the SetDefault group by type, and its args type is its
    ''' own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SetDomainNameAsDefaultCompletedEventHandler(ByVal sender As Object, ByVal e As SetDomainNameAsDefaultCompletedEventArgs)
    
    ''' <summary>
    ''' SetEscrowMonthEnd is separate from the escrow category delegates and the recurring payment
    ''' delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SetEscrowMonthEndCompletedEventHandler(ByVal sender As Object, ByVal e As SetEscrowMonthEndCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SetNextGuestArrivalDateCompletedEventHandler(ByVal sender As Object, ByVal e As SetNextGuestArrivalDateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub TestDateCompletedEventHandler(ByVal sender As Object, ByVal e As TestDateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub TwilioTestCompletedEventHandler(ByVal sender As Object, ByVal e As TwilioTestCompletedEventArgs)
    
    ''' <summary>
    ''' URLEncodeString sits before the Update delegates because, at the second character, uppercase
    ''' R (82) sorts before lowercase p (112).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub URLEncodeStringCompletedEventHandler(ByVal sender As Object, ByVal e As URLEncodeStringCompletedEventArgs)
    
    ''' <summary>
    ''' UpdateBillPayment and VoidBills further down both have Bill in their names but report
    ''' through different delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateBillPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateBillPaymentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateDescriptionSetCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDescriptionSetCompletedEventArgs)
    
    ''' <summary>
    ''' UpdateGenericSpreadsheetProperties has a single completion for the whole call. The plural in
    ''' its name gives it no per-item delegate here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateGenericSpreadsheetPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateGenericSpreadsheetPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' The update's outcome is known only when this handler runs. Work that depends on the batch
    ''' having been updated belongs in the handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateInvoiceBatchCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateInvoiceBatchCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdatePartyMemberCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePartyMemberCompletedEventArgs)
    
    ''' <summary>
    ''' UpdatePropertyComment is unrelated by type to the property detail, location and display
    ''' delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdatePropertyCommentCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePropertyCommentCompletedEventArgs)
    
    ''' <summary>
    ''' UpdateRateSet and UpdateDescriptionSet share the Set suffix but not an args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateRateSetCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateRateSetCompletedEventArgs)
    
    ''' <summary>
    ''' UpdateTentativeBookingExpiryDate has no counterpart among the booking save delegates, so its
    ''' completion arrives only through this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateTentativeBookingExpiryDateCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateTentativeBookingExpiryDateCompletedEventArgs)
    
    ''' <summary>
    ''' UpdateUploadedImage and UpdateUploadedImages follow the same singular and plural split noted
    ''' for the image saves.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateUploadedImageCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUploadedImageCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateUploadedImagesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUploadedImagesCompletedEventArgs)
    
    ''' <summary>
    ''' UploadFile has a single delegate, and its signature carries only sender and the completion
    ''' args, with no separate progress parameter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UploadFileCompletedEventHandler(ByVal sender As Object, ByVal e As UploadFileCompletedEventArgs)
    
    ''' <summary>
    ''' The answer to this call arrives only through this completion event. Any step that must wait
    ''' for it has to run inside the handler, not on the line right after the call is started.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UserHasRightsOverPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As UserHasRightsOverPropertyCompletedEventArgs)
    
    ''' <summary>
    ''' The underscore in View_GuestPayments is part of the identifier, as in
    ''' SaveQuoteAdditions_Property. Both names must match their args types exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub View_GuestPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As View_GuestPaymentsCompletedEventArgs)
    
    ''' <summary>
    ''' Voiding is reported as finished only through this event. Screens that show bill state should
    ''' refresh from the handler rather than when the call is started, or they may show values from
    ''' before the call completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub VoidBillsCompletedEventHandler(ByVal sender As Object, ByVal e As VoidBillsCompletedEventArgs)
    
    ''' <summary>
    ''' WEBGetMCCCCurrency pairs by name with WEBSaveMCCCCurrency further down, yet a get and a save
    ''' on the same name are still two unrelated delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WEBGetMCCCCurrencyCompletedEventHandler(ByVal sender As Object, ByVal e As WEBGetMCCCCurrencyCompletedEventArgs)
    
    ''' <summary>
    ''' WEBGetQuoteOptions, WEBSaveQuoteOption and WEBSaveQuoteOptions are three delegates around
    ''' quote options, and each has its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WEBGetQuoteOptionsCompletedEventHandler(ByVal sender As Object, ByVal e As WEBGetQuoteOptionsCompletedEventArgs)
    
    ''' <summary>
    ''' WEBGetRates and WEBSaveRates are separate completions, so code that must follow a rate save
    ''' subscribes to WEBSaveRates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WEBGetRatesCompletedEventHandler(ByVal sender As Object, ByVal e As WEBGetRatesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WEBSaveMCCCCurrencyCompletedEventHandler(ByVal sender As Object, ByVal e As WEBSaveMCCCCurrencyCompletedEventArgs)
    
    ''' <summary>
    ''' WEBSavePropertyDetails is not the same type as SavePropertyDetailsDS earlier, and each
    ''' requires its own handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WEBSavePropertyDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As WEBSavePropertyDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WEBSaveQuoteOptionCompletedEventHandler(ByVal sender As Object, ByVal e As WEBSaveQuoteOptionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WEBSaveQuoteOptionsCompletedEventHandler(ByVal sender As Object, ByVal e As WEBSaveQuoteOptionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WEBSaveRatesCompletedEventHandler(ByVal sender As Object, ByVal e As WEBSaveRatesCompletedEventArgs)
    
    ''' <summary>
    ''' The WEB-prefixed delegates come before the Web ones because uppercase E (69) sorts before
    ''' lowercase e (101) at the second character.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebAddBookingActionCompletedEventHandler(ByVal sender As Object, ByVal e As WebAddBookingActionCompletedEventArgs)
    
    ''' <summary>
    ''' The add and delete recurring-payment delegates are separate types, so an add handler never
    ''' runs when a delete completes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebAddEscrowRecurringPaymentsPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As WebAddEscrowRecurringPaymentsPropertiesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebDeleteEscrowRecurringPaymentsPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As WebDeleteEscrowRecurringPaymentsPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' WebEscrowUpdateRecurringPayment is singular, while the add and delete delegates above say
    ''' Payments. The names differ in more than the verb, so match them with care.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebEscrowUpdateRecurringPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As WebEscrowUpdateRecurringPaymentCompletedEventArgs)
    
    ''' <summary>
    ''' WebGetContactSubCategories is separate from the SaveContact group and from the booking and
    ''' escrow category delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebGetContactSubCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As WebGetContactSubCategoriesCompletedEventArgs)
    
End Namespace
