' Declares the handler types for the CylavioWS asynchronous calls, one public delegate per service
' operation. Every delegate takes an Object sender and an args class named after its operation.
' None of them holds state or runs logic. A handler only runs when code that owns the matching
' Completed event invokes it with that operation's args. Every delegate carries
' GeneratedCodeAttribute, which tools such as code analysis read to tell tool-generated code from
' hand-written code.
Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS

    ''' <summary>
    ''' Each delegate here is the handler type for the matching Completed event, raised once an
    ''' asynchronous call of the operation with the same name has finished. The GeneratedCode
    ''' attribute marks the file as produced from the service description, so updating the web
    ''' reference rewrites it and any hand edits are lost. Keep custom logic in the handlers, not
    ''' here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub BookingDatesClashCompletedEventHandler(ByVal sender As Object, ByVal e As BookingDatesClashCompletedEventArgs)

    ''' <summary>
    ''' The CRS handlers in this group share one CRS prefix with the operation names. A handler
    ''' subscribed here hears only the confirmed booking list call, not the other CRS calls that
    ''' follow.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CRSAgentGetConfirmedBookingListCompletedEventHandler(ByVal sender As Object, ByVal e As CRSAgentGetConfirmedBookingListCompletedEventArgs)

    ''' <summary>
    ''' Confirming and rejecting a booking are separate operations with separate events. A form that
    ''' starts both needs a handler on each, or one of the results is never seen.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CRSConfirmBookingCompletedEventHandler(ByVal sender As Object, ByVal e As CRSConfirmBookingCompletedEventArgs)

    ''' <summary>
    ''' Admin property details use their own args type, distinct from the approved MCs and confirm
    ''' or reject args declared beside it, so a handler typed for one of those will not fit here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CRSGetAdminPropertyDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As CRSGetAdminPropertyDetailsCompletedEventArgs)

    ''' <summary>
    ''' Approved MCs come back through this delegate. It is separate from GetApprovedUsers further
    ''' down, which has a different args class and so needs its own handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CRSGetApprovedMCsCompletedEventHandler(ByVal sender As Object, ByVal e As CRSGetApprovedMCsCompletedEventArgs)

    ''' <summary>
    ''' The notify call for new bookings has its own args type. A handler that also needs the
    ''' confirmed booking list must subscribe to that event separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CRSNotifyMCsOfNewBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As CRSNotifyMCsOfNewBookingsCompletedEventArgs)

    ''' <summary>
    ''' Rejecting a booking has a different args type from confirming it, so one handler method
    ''' cannot be typed for both without widening its e parameter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CRSRejectBookingCompletedEventHandler(ByVal sender As Object, ByVal e As CRSRejectBookingCompletedEventArgs)

    ''' <summary>
    ''' Pool heat calculation reports through CalcPoolHeatCompletedEventArgs. Note the Calc prefix
    ''' here against Calculate in the next delegate; both are operation names used as they stand.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CalcPoolHeatCompletedEventHandler(ByVal sender As Object, ByVal e As CalcPoolHeatCompletedEventArgs)

    ''' <summary>
    ''' The credit card booking fee has its own args class. GetCardPercentageFromCCPayment further
    ''' down is a separate delegate with a different args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CalculateCreditCardBookingFeeCompletedEventHandler(ByVal sender As Object, ByVal e As CalculateCreditCardBookingFeeCompletedEventArgs)

    ''' <summary>
    ''' Cancelling a booking and deleting one are separate delegates with different args types, so
    ''' code that handles both needs two handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CancelBookingCompletedEventHandler(ByVal sender As Object, ByVal e As CancelBookingCompletedEventArgs)

    ''' <summary>
    ''' This availability check is separate from GetCRSGlobalAvailability below, which has its own
    ''' delegate and args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CheckAvailabilityCompletedEventHandler(ByVal sender As Object, ByVal e As CheckAvailabilityCompletedEventArgs)

    ''' <summary>
    ''' The in-use check for a rate set has an args type separate from DeleteRateSet's. A caller
    ''' that checks first and then deletes needs a handler for each step.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CheckIfRateSetUsedCompletedEventHandler(ByVal sender As Object, ByVal e As CheckIfRateSetUsedCompletedEventArgs)

    ''' <summary>
    ''' The terms assignment check is separate from DeleteTerms, which has its own delegate further
    ''' down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CheckIfTermsAssignedToPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As CheckIfTermsAssignedToPropertyCompletedEventArgs)

    ''' <summary>
    ''' The rate band clash check is separate from DeleteRateBand and CopyRateSetBands, each of
    ''' which has its own args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CheckRateBandClashCompletedEventHandler(ByVal sender As Object, ByVal e As CheckRateBandClashCompletedEventArgs)

    ''' <summary>
    ''' Clearing the default invoice account has a single args type. No other delegate here refers
    ''' to invoice accounts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ClearDefaultInvoiceAccountCompletedEventHandler(ByVal sender As Object, ByVal e As ClearDefaultInvoiceAccountCompletedEventArgs)

    ''' <summary>
    ''' The spelling in this name matches the operation name as the service publishes it. Correcting
    ''' it here alone would leave the event and the delegate out of step.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ClearTentitiveBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As ClearTentitiveBookingsCompletedEventArgs)

    ''' <summary>
    ''' Confirming, converting to and expiring a tentative booking are three separate events.
    ''' Subscribing to one does not report the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ConfirmTentativeBookingCompletedEventHandler(ByVal sender As Object, ByVal e As ConfirmTentativeBookingCompletedEventArgs)

    ''' <summary>
    ''' Property name conversion shares only the Convert prefix with the quote and tentative
    ''' conversions. Each of the three has a distinct args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ConvertPropertyNamesCompletedEventHandler(ByVal sender As Object, ByVal e As ConvertPropertyNamesCompletedEventArgs)

    ''' <summary>
    ''' Converting a quote to a booking has its own completion event. Quote deletion and quote
    ''' emailing each report through their own delegates further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ConvertQuoteToBookingCompletedEventHandler(ByVal sender As Object, ByVal e As ConvertQuoteToBookingCompletedEventArgs)

    ''' <summary>
    ''' Converting to a tentative booking is a different delegate from ClearTentitiveBookings above.
    ''' Note that the two names spell tentative differently, and each follows its own operation
    ''' name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ConvertToTentativeBookingCompletedEventHandler(ByVal sender As Object, ByVal e As ConvertToTentativeBookingCompletedEventArgs)

    ''' <summary>
    ''' Copying a description set for an agent has its own args type. DeleteDescription, further
    ''' down, is a separate delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CopyDescriptionSetForAgentCompletedEventHandler(ByVal sender As Object, ByVal e As CopyDescriptionSetForAgentCompletedEventArgs)

    ''' <summary>
    ''' Copying rate set bands is separate from deleting a band or a set. Each of those has its own
    ''' args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CopyRateSetBandsCompletedEventHandler(ByVal sender As Object, ByVal e As CopyRateSetBandsCompletedEventArgs)

    ''' <summary>
    ''' The copy of taxable settings to all properties has its own args. GetChargeTaxOnSettings,
    ''' below, is a different delegate with different args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CopyTaxableSettingsToAllPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As CopyTaxableSettingsToAllPropertiesCompletedEventArgs)

    ''' <summary>
    ''' Copying website settings has its own args type. DeleteWebsiteLocation and
    ''' DeleteCustomWebPage, further down, do not share it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CopyWebsiteSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As CopyWebsiteSettingsCompletedEventArgs)

    ''' <summary>
    ''' This handler covers a single operation that both creates bills and deducts from the owner
    ''' account. The event fires once for the whole call, not once per step.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CreateBillsFromOwnerChecksAndDeductFromOwnerAccountCompletedEventHandler(ByVal sender As Object, ByVal e As CreateBillsFromOwnerChecksAndDeductFromOwnerAccountCompletedEventArgs)

    ''' <summary>
    ''' The name is taken from the operation as it stands. Its args class carries the same name plus
    ''' CompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CreateBrilenorRandomBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As CreateBrilenorRandomBookingsCompletedEventArgs)

    ''' <summary>
    ''' Cutting bookings from the scheduler has its own delegate. GetBookingScheduleViewDays further
    ''' down is a separate delegate type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CutBookingsFromSchedulerCompletedEventHandler(ByVal sender As Object, ByVal e As CutBookingsFromSchedulerCompletedEventArgs)

    ''' <summary>
    ''' Deleting an AOA category has its own args class. GetAOACategories and GetAOADesciptionFromID
    ''' below each have their own delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteAOACategoryCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteAOACategoryCompletedEventArgs)

    ''' <summary>
    ''' Deleting an agent property is separate from GetAddAgentPropertyList and
    ''' GetBookingAgentPropertyList. Each of the three has its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteAgentPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteAgentPropertyCompletedEventArgs)

    ''' <summary>
    ''' A bill payment delete has its own args. GetBillPayments and GetBillPaymentVoidDetails use
    ''' different delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteBillPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteBillPaymentCompletedEventArgs)

    ''' <summary>
    ''' Blog categories and blog entries are deleted through separate delegates, so one handler
    ''' typed for either args class will not match the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteBlogCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteBlogCategoryCompletedEventArgs)

    ''' <summary>
    ''' Deleting a blog entry has its own args class. GetBlogEntries and GetBlogText below are
    ''' separate delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteBlogEntryCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteBlogEntryCompletedEventArgs)

    ''' <summary>
    ''' A booked quote addition is deleted through this delegate. DeleteQuoteAddition, further down,
    ''' is a different delegate with a different args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteBookedQuoteAdditionCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteBookedQuoteAdditionCompletedEventArgs)

    ''' <summary>
    ''' Deleting a booking category is separate from GetBookingCategories. Each has its own args
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteBookingCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteBookingCategoryCompletedEventArgs)

    ''' <summary>
    ''' DeleteBooking and DeleteCylavioBooking are distinct operations. A handler on this event is
    ''' not raised when the other delete finishes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteBookingCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteBookingCompletedEventArgs)

    ''' <summary>
    ''' Deleting an Cylavio booking reports only through this delegate. Code waiting on the plain
    ''' booking delete will not see it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteCylavioBookingCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteCylavioBookingCompletedEventArgs)

    ''' <summary>
    ''' Deleting a clean has its own args. GetCleans, GetCleansAudit and EscrowProcessCleans each
    ''' use a different delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteCleanCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteCleanCompletedEventArgs)

    ''' <summary>
    ''' Contact deletion has its own args class. ExportGuestContactDetails is a separate delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteContactCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteContactCompletedEventArgs)

    ''' <summary>
    ''' Deleting a currency conversion uses its own args. GetAllCurrencies, further down, is
    ''' separate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteCurrencyConversionCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteCurrencyConversionCompletedEventArgs)

    ''' <summary>
    ''' Custom web page deletion has its own args type, apart from the website settings and location
    ''' delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteCustomWebPageCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteCustomWebPageCompletedEventArgs)

    ''' <summary>
    ''' Deleting a description is separate from copying a description set. The two args classes
    ''' differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteDescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteDescriptionCompletedEventArgs)

    ''' <summary>
    ''' Domain name deletion has its own args. No other delegate here deals with domain names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteDomainNameCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteDomainNameCompletedEventArgs)

    ''' <summary>
    ''' Deleting an email template is separate from the CC and CRS template fetches below, which
    ''' each have their own args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteEmailTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteEmailTemplateCompletedEventArgs)

    ''' <summary>
    ''' Enquiry deletion uses its own args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteEnquiryCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteEnquiryCompletedEventArgs)

    ''' <summary>
    ''' Guest payment deletion is separate from Export_GuestPayments, whose name keeps an
    ''' underscore. Each has its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteGuestPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteGuestPaymentCompletedEventArgs)

    ''' <summary>
    ''' Deleting a guest review has its own args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteGuestReviewCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteGuestReviewCompletedEventArgs)

    ''' <summary>
    ''' Three image deletes exist, this one, DeleteImageLibraryImage and DeleteUploadedImage. Each
    ''' is its own delegate with its own args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteImageCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteImageCompletedEventArgs)

    ''' <summary>
    ''' The image library delete has its own args class, separate from the plain and uploaded image
    ''' deletes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteImageLibraryImageCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteImageLibraryImageCompletedEventArgs)

    ''' <summary>
    ''' Inventory item deletion uses its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteInventoryItemCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteInventoryItemCompletedEventArgs)

    ''' <summary>
    ''' Invoice scan deletion has its own args, apart from ClearDefaultInvoiceAccount.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteInvoiceScanCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteInvoiceScanCompletedEventArgs)

    ''' <summary>
    ''' News item deletion uses its own args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteNewsItemCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteNewsItemCompletedEventArgs)

    ''' <summary>
    ''' Deleting a party member has its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeletePartyMemberCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePartyMemberCompletedEventArgs)

    ''' <summary>
    ''' A pending agent booking delete is separate from DeleteBooking and DeleteCylavioBooking, and
    ''' its args class differs from theirs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeletePendingAgentBookingCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePendingAgentBookingCompletedEventArgs)

    ''' <summary>
    ''' Deleting a property comment is a different delegate from DeleteProperty, declared next.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeletePropertyCommentCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePropertyCommentCompletedEventArgs)

    ''' <summary>
    ''' Property deletion has its own args, distinct from the agent property and property comment
    ''' deletes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeletePropertyCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePropertyCompletedEventArgs)

    ''' <summary>
    ''' DeleteQuote2 is its own operation beside DeleteQuote. Each has its own event, so switching a
    ''' caller from one to the other means moving its handler too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteQuote2CompletedEventHandler(ByVal sender As Object, ByVal e As DeleteQuote2CompletedEventArgs)

    ''' <summary>
    ''' A quote addition delete is separate from DeleteBookedQuoteAddition above. Its args class
    ''' differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteQuoteAdditionCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteQuoteAdditionCompletedEventArgs)

    ''' <summary>
    ''' This event belongs to the DeleteQuote operation only. Completion of DeleteQuote2 or
    ''' DeleteQuoteAddition is raised elsewhere.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteQuoteCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteQuoteCompletedEventArgs)

    ''' <summary>
    ''' Deleting a quote type is separate from the DeleteQuote and DeleteQuote2 delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteQuoteTypeCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteQuoteTypeCompletedEventArgs)

    ''' <summary>
    ''' Rate bands and rate sets are deleted by separate operations. The check for rate band clashes
    ''' and the check for a rate set in use also report through their own delegates above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteRateBandCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteRateBandCompletedEventArgs)

    ''' <summary>
    ''' DeleteRateSet has its own args class, distinct from DeleteRateBand's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteRateSetCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteRateSetCompletedEventArgs)

    ''' <summary>
    ''' Terms deletion has its own args. CheckIfTermsAssignedToProperty, above, is a separate
    ''' delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteTermsCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteTermsCompletedEventArgs)

    ''' <summary>
    ''' The uploaded image delete is the third image delete, alongside DeleteImage and
    ''' DeleteImageLibraryImage.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteUploadedImageCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteUploadedImageCompletedEventArgs)

    ''' <summary>
    ''' Voicemail deletion uses its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteVoicemailCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteVoicemailCompletedEventArgs)

    ''' <summary>
    ''' Deleting a website location has its own args class, apart from CopyWebsiteSettings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteWebsiteLocationCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteWebsiteLocationCompletedEventArgs)

    ''' <summary>
    ''' Works order deletion uses its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DeleteWorksOrderCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteWorksOrderCompletedEventArgs)

    ''' <summary>
    ''' The booking agent username check has its own args class. The agent list delegates further
    ''' down are separate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DoesBookingAgentUsernameExistCompletedEventHandler(ByVal sender As Object, ByVal e As DoesBookingAgentUsernameExistCompletedEventArgs)

    ''' <summary>
    ''' The owner detail conflict check uses its own args. It is separate from the owner account
    ''' delegate above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DoesOwnerDetailConflictCompletedEventHandler(ByVal sender As Object, ByVal e As DoesOwnerDetailConflictCompletedEventArgs)

    ''' <summary>
    ''' Dummy is an operation name used as it stands. Its delegate and args follow the same pattern
    ''' as every other operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub DummyCompletedEventHandler(ByVal sender As Object, ByVal e As DummyCompletedEventArgs)

    ''' <summary>
    ''' Emailing a quote is separate from converting or deleting one. Its args class is distinct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EmailQuoteCompletedEventHandler(ByVal sender As Object, ByVal e As EmailQuoteCompletedEventArgs)

    ''' <summary>
    ''' EmptyFunction is kept as the operation names it. It has its own delegate and args like every
    ''' other operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EmptyFunctionCompletedEventHandler(ByVal sender As Object, ByVal e As EmptyFunctionCompletedEventArgs)

    ''' <summary>
    ''' The single property escrow payment and the all properties variant are separate operations. A
    ''' handler on this event does not fire for the bulk call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EscrowAddPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As EscrowAddPaymentCompletedEventArgs)

    ''' <summary>
    ''' This event fires once for the whole call, however many properties it touches.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EscrowAddPaymentToAllPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As EscrowAddPaymentToAllPropertiesCompletedEventArgs)

    ''' <summary>
    ''' Adding, updating, deleting and processing recurring escrow payments each complete through
    ''' their own event. A form that chains them must subscribe to each one it waits on.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EscrowAddRecurringPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As EscrowAddRecurringPaymentCompletedEventArgs)

    ''' <summary>
    ''' Removing a recurring payment is separate from EscrowDeleteTransaction, declared next. The
    ''' two have different args classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EscrowDeleteRecurringPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As EscrowDeleteRecurringPaymentCompletedEventArgs)

    ''' <summary>
    ''' Deleting an escrow transaction has its own args. The transaction update delegates below are
    ''' separate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EscrowDeleteTransactionCompletedEventHandler(ByVal sender As Object, ByVal e As EscrowDeleteTransactionCompletedEventArgs)

    ''' <summary>
    ''' Processing cleans through escrow uses its own args class, separate from the clean fetch,
    ''' audit and delete delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EscrowProcessCleansCompletedEventHandler(ByVal sender As Object, ByVal e As EscrowProcessCleansCompletedEventArgs)

    ''' <summary>
    ''' Processing a recurring payment has args distinct from processing cleans, though both carry
    ''' the EscrowProcess prefix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EscrowProcessRecurringPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As EscrowProcessRecurringPaymentCompletedEventArgs)

    ''' <summary>
    ''' The recurring payment update has its own args. It is not the transaction update declared
    ''' next.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EscrowUpdateRecurringPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As EscrowUpdateRecurringPaymentCompletedEventArgs)

    ''' <summary>
    ''' The plain and the Web versions of updating escrow transactions are different operations with
    ''' different completion events.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EscrowUpdateTransactionsCompletedEventHandler(ByVal sender As Object, ByVal e As EscrowUpdateTransactionsCompletedEventArgs)

    ''' <summary>
    ''' The Web variant uses EscrowUpdateTransactionsWebCompletedEventArgs, so a handler typed for
    ''' the plain variant's args will not match it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub EscrowUpdateTransactionsWebCompletedEventHandler(ByVal sender As Object, ByVal e As EscrowUpdateTransactionsWebCompletedEventArgs)

    ''' <summary>
    ''' Expiring a tentative booking has its own args class, apart from confirming or converting
    ''' one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ExpireTentativeBookingCompletedEventHandler(ByVal sender As Object, ByVal e As ExpireTentativeBookingCompletedEventArgs)

    ''' <summary>
    ''' Guest contact export has no underscore in its name, unlike Export_GuestPayments declared
    ''' next. The names must be used exactly as given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ExportGuestContactDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As ExportGuestContactDetailsCompletedEventArgs)

    ''' <summary>
    ''' The underscore is part of the operation name and is kept as is in the delegate and its args
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub Export_GuestPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As Export_GuestPaymentsCompletedEventArgs)

    ''' <summary>
    ''' GeoCode2 is the only geocoding operation with a delegate in this file. Its name is used as
    ''' it stands.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GeoCode2CompletedEventHandler(ByVal sender As Object, ByVal e As GeoCode2CompletedEventArgs)

    ''' <summary>
    ''' The report operation name begins with Get1099And1042. The delegate and args names carry it
    ''' unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub Get1099And1042ReportCompletedEventHandler(ByVal sender As Object, ByVal e As Get1099And1042ReportCompletedEventArgs)

    ''' <summary>
    ''' Fetching AOA categories is separate from deleting one and from the description lookup
    ''' declared next.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetAOACategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAOACategoriesCompletedEventArgs)

    ''' <summary>
    ''' The spelling follows the operation name. Changing it here without changing the event would
    ''' break the build.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetAOADesciptionFromIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetAOADesciptionFromIDCompletedEventArgs)

    ''' <summary>
    ''' The about us fetch has its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetAboutUsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAboutUsCompletedEventArgs)

    ''' <summary>
    ''' Account module settings and their structure are fetched through two delegates with different
    ''' args classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetAccountModuleSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAccountModuleSettingsCompletedEventArgs)

    ''' <summary>
    ''' The settings structure call is separate from the settings values call above, so a form that
    ''' loads both needs two handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetAccountModuleSettingsStructureCompletedEventHandler(ByVal sender As Object, ByVal e As GetAccountModuleSettingsStructureCompletedEventArgs)

    ''' <summary>
    ''' The add agent property list is a different delegate from the booking agent property list
    ''' further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetAddAgentPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetAddAgentPropertyListCompletedEventArgs)

    ''' <summary>
    ''' Fetching all currencies has its own args. The currency conversion delete is separate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetAllCurrenciesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllCurrenciesCompletedEventArgs)

    ''' <summary>
    ''' Approved users come back through this delegate. It is separate from CRSGetApprovedMCs, whose
    ''' args type differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetApprovedUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetApprovedUsersCompletedEventArgs)

    ''' <summary>
    ''' Authorised MCs bookings and the authorised MCs property list are two delegates with
    ''' different args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetAuthorisedMCsBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAuthorisedMCsBookingsCompletedEventArgs)

    ''' <summary>
    ''' The authorised MCs property list has its own args class, apart from the bookings fetch
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetAuthorisedMCsPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetAuthorisedMCsPropertyListCompletedEventArgs)

    ''' <summary>
    ''' Balance due email settings and balance due weeks are fetched by separate operations with
    ''' separate args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBalanceDueEmailSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBalanceDueEmailSettingsCompletedEventArgs)

    ''' <summary>
    ''' Balance due weeks has its own args, separate from the email settings delegate above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBalanceDueWeeksCompletedEventHandler(ByVal sender As Object, ByVal e As GetBalanceDueWeeksCompletedEventArgs)

    ''' <summary>
    ''' This handler reports the result of a server-side calculation. Any figures in the result come
    ''' from the service, not from this code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBaseRateExTaxFromTotalIncTaxCompletedEventHandler(ByVal sender As Object, ByVal e As GetBaseRateExTaxFromTotalIncTaxCompletedEventArgs)

    ''' <summary>
    ''' Void details for a bill payment are fetched separately from the bill payments list, and the
    ''' two args classes differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBillPaymentVoidDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBillPaymentVoidDetailsCompletedEventArgs)

    ''' <summary>
    ''' The bill payments list has its own args. DeleteBillPayment and the void details call use
    ''' other delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBillPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBillPaymentsCompletedEventArgs)

    ''' <summary>
    ''' Blog categories, entries and text are three delegates with three args classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBlogCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetBlogCategoriesCompletedEventArgs)

    ''' <summary>
    ''' Blog entries are fetched separately from a single blog's text, declared next.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBlogEntriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetBlogEntriesCompletedEventArgs)

    ''' <summary>
    ''' Blog text has its own args type, apart from the entries list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBlogTextCompletedEventHandler(ByVal sender As Object, ByVal e As GetBlogTextCompletedEventArgs)

    ''' <summary>
    ''' Booked quote additions for a booking use their own args. The booked quote addition delete is
    ''' separate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookedQuoteAdditionsForBookingCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookedQuoteAdditionsForBookingCompletedEventArgs)

    ''' <summary>
    ''' Booking AOA details have their own args class, apart from the AOA category delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingAOADetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingAOADetailsCompletedEventArgs)

    ''' <summary>
    ''' Booking actions use their own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingActionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingActionsCompletedEventArgs)

    ''' <summary>
    ''' Three agent delegates sit together here: the agent list, the agent property list and
    ''' GetBookingAgents. Each has its own args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingAgentListCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingAgentListCompletedEventArgs)

    ''' <summary>
    ''' The booking agent property list differs from GetAddAgentPropertyList above. Their args types
    ''' are distinct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingAgentPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingAgentPropertyListCompletedEventArgs)

    ''' <summary>
    ''' GetBookingAgents is a separate delegate from GetBookingAgentList, declared two entries
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingAgentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingAgentsCompletedEventArgs)

    ''' <summary>
    ''' Booking categories are fetched here. Deleting one uses DeleteBookingCategory.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingCategoriesCompletedEventArgs)

    ''' <summary>
    ''' GetBooking and GetBookings are separate operations. Subscribing to one does not deliver
    ''' results for the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingCompletedEventArgs)

    ''' <summary>
    ''' Escrow payments for a booking are fetched through this delegate. Adding a payment uses
    ''' EscrowAddPayment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingEscrowPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingEscrowPaymentsCompletedEventArgs)

    ''' <summary>
    ''' The booking finder list has its own args, apart from GetBookings and GetCylavioBookingsList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingFinderBookingsListCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingFinderBookingsListCompletedEventArgs)

    ''' <summary>
    ''' Booking rate details use their own args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingRateDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingRateDetailsCompletedEventArgs)

    ''' <summary>
    ''' Booking requirements have their own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingRequirementsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingRequirementsCompletedEventArgs)

    ''' <summary>
    ''' Schedule view days have their own args, apart from CutBookingsFromScheduler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingScheduleViewDaysCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingScheduleViewDaysCompletedEventArgs)

    ''' <summary>
    ''' The bookings audit and the cleans audit are separate delegates with separate args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingsAuditCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingsAuditCompletedEventArgs)

    ''' <summary>
    ''' This is the event for the list call. A single booking lookup reports through the GetBooking
    ''' delegate instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBookingsCompletedEventArgs)

    ''' <summary>
    ''' The branded logo fetch uses its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetBrandedLogoCompletedEventHandler(ByVal sender As Object, ByVal e As GetBrandedLogoCompletedEventArgs)

    ''' <summary>
    ''' CC email templates, CC form settings and CC payments are three delegates with three args
    ''' classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCCEmailTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCCEmailTemplatesCompletedEventArgs)

    ''' <summary>
    ''' CC form settings have their own args, apart from the CC templates and payments.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCCFormSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCCFormSettingsCompletedEventArgs)

    ''' <summary>
    ''' CC payments are fetched here. The card percentage lookup from a CC payment is a separate
    ''' delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCCPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCCPaymentsCompletedEventArgs)

    ''' <summary>
    ''' CRS email templates are a different delegate from the CC email templates above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCRSEmailTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCRSEmailTemplatesCompletedEventArgs)

    ''' <summary>
    ''' Global CRS availability has its own args, apart from CheckAvailability.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCRSGlobalAvailabilityCompletedEventHandler(ByVal sender As Object, ByVal e As GetCRSGlobalAvailabilityCompletedEventArgs)

    ''' <summary>
    ''' The CRSHB name is used as the operation gives it. Its args class follows the same name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCRSHBBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCRSHBBookingsCompletedEventArgs)

    ''' <summary>
    ''' The CRS image list has its own args type. The image delete delegates are separate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCRSImageListCompletedEventHandler(ByVal sender As Object, ByVal e As GetCRSImageListCompletedEventArgs)

    ''' <summary>
    ''' Card percentage from a CC payment has its own args. CalculateCreditCardBookingFee is a
    ''' different delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCardPercentageFromCCPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As GetCardPercentageFromCCPaymentCompletedEventArgs)

    ''' <summary>
    ''' Charge tax on settings are fetched here. Copying taxable settings to all properties uses
    ''' another delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetChargeTaxOnSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetChargeTaxOnSettingsCompletedEventArgs)

    ''' <summary>
    ''' This Cylavio list operation has its own completion event, apart from the finder and general
    ''' booking lists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCylavioBookingsListCompletedEventHandler(ByVal sender As Object, ByVal e As GetCylavioBookingsListCompletedEventArgs)

    ''' <summary>
    ''' Clean types have their own args class, apart from cleaners and cleans.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCleanTypesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCleanTypesCompletedEventArgs)

    ''' <summary>
    ''' Cleaners are fetched through their own delegate, separate from clean types and cleans.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCleanersCompletedEventHandler(ByVal sender As Object, ByVal e As GetCleanersCompletedEventArgs)

    ''' <summary>
    ''' The cleans audit has its own args type, distinct from the bookings audit and from the cleans
    ''' fetch declared next.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCleansAuditCompletedEventHandler(ByVal sender As Object, ByVal e As GetCleansAuditCompletedEventArgs)

    ''' <summary>
    ''' Cleans and the audit of cleans are fetched by separate operations, each with its own handler
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub GetCleansCompletedEventHandler(ByVal sender As Object, ByVal e As GetCleansCompletedEventArgs)

End Namespace
