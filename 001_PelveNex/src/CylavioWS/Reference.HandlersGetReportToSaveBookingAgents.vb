' Declares, inside the CylavioWS namespace, one Sub delegate per asynchronous service operation,
' plus a three-member enum. Each delegate is named after its operation with CompletedEventHandler
' appended, and takes the object that raised the event and an EventArgs class of the matching
' name. The delegates carry no state and no logic. A caller attaches a handler to an event
' declared with one of these types and then starts the asynchronous call, and the handler receives
' the outcome when the event is raised. Because the completion time is not known, the handler has
' to be attached before the call is started. The enum is marked as an XML type in the service's
' namespace, so XmlSerializer writes Weekly, Daily or Monthly as text rather than as 0, 1 or 2,
' and text matching none of those names makes deserialization fail.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    ''' <summary>
    ''' Each delegate below types the completion event of one asynchronous web service call. Its
    ''' second parameter fixes which EventArgs class the handler receives, so a handler written for
    ''' one call's event cannot be attached to another call's event. Under the event-based
    ''' asynchronous pattern, a handler should check e.Error and e.Cancelled first, and use the
    ''' call's result only when the call neither failed nor was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetReportBookingsMadeByAgentCompletedEventHandler(ByVal sender As Object, ByVal e As GetReportBookingsMadeByAgentCompletedEventArgs)
    
    ''' <summary>
    ''' Events are multicast. Every AddHandler adds one more subscriber, and one completed call runs
    ''' every attached handler once. If the same handler is attached in code that runs repeatedly,
    ''' such as a click handler, one completion runs it several times. Attach it once, or pair each
    ''' AddHandler with a RemoveHandler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetReportBookingsMadeForSupplierCompletedEventHandler(ByVal sender As Object, ByVal e As GetReportBookingsMadeForSupplierCompletedEventArgs)
    
    ''' <summary>
    ''' The event keeps a reference to each subscriber for as long as the proxy object lives. A form
    ''' that attaches a handler and is then closed stays reachable and can still receive the
    ''' completion of a call it started. When the proxy outlives the form, detach the handler in the
    ''' form's closing code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetSEOReportsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSEOReportsCompletedEventArgs)
    
    ''' <summary>
    ''' The completion event is raised after the service answers, not during the Async call itself.
    ''' Statements after that call run before the handler does, so any state the handler relies on
    ''' has to be set before the call is started.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetSavedQuotesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSavedQuotesCompletedEventArgs)
    
    ''' <summary>
    ''' Option Strict is set per file, so the Off setting here does not reach handlers written
    ''' elsewhere. Each handler's own file decides whether late binding and implicit narrowing
    ''' conversions compile in it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetScheduleAReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetScheduleAReportCompletedEventArgs)
    
    ''' <summary>
    ''' Visual Basic requires an event's delegate type to be a Sub, which is why none of these
    ''' delegates returns a value. A handler has no way to pass anything back to the code that
    ''' raised the event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetScheduleATaxRegionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetScheduleATaxRegionsCompletedEventArgs)
    
    ''' <summary>
    ''' Under the event-based pattern, the completion is posted to the SynchronizationContext
    ''' captured when the call was started. If the call starts on the Windows Forms UI thread, the
    ''' handler runs on that thread and may update controls directly. If it starts on a thread with
    ''' no such context, the handler runs on a pool thread and needs Invoke to reach controls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As GetScheduleCompletedEventArgs)
    
    ''' <summary>
    ''' Separate calls complete in whatever order the service answers them. A handler must not
    ''' assume that a call started earlier has already completed and delivered its result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' An exception thrown inside a handler is not placed in e.Error. It propagates from wherever
    ''' the event is raised, so for a call started on the UI thread it surfaces as an unhandled
    ''' UI-thread exception.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetStaffMembersCompletedEventHandler(ByVal sender As Object, ByVal e As GetStaffMembersCompletedEventArgs)
    
    ''' <summary>
    ''' GeneratedCodeAttribute marks each type as generated, so code analysis tools that honour it
    ''' skip their rules for these types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetStaffNamesCompletedEventHandler(ByVal sender As Object, ByVal e As GetStaffNamesCompletedEventArgs)
    
    ''' <summary>
    ''' With relaxed delegate conversion, Visual Basic lets a method with no parameters be attached
    ''' to this event through AddressOf. Such a handler cannot see e.Error or e.Cancelled, so it
    ''' runs the same way after a failed or cancelled call as after a successful one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetSuperSiteAgentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSuperSiteAgentsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler declared with a Handles clause on a WithEvents field is attached automatically.
    ''' Assigning a different proxy object to that field detaches the handler from the old object
    ''' and attaches it to the new one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetSupplierListCompletedEventHandler(ByVal sender As Object, ByVal e As GetSupplierListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetSupplierPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetSupplierPropertyListCompletedEventArgs)
    
    ''' <summary>
    ''' Every attached handler receives the same e instance. A handler that changes a mutable object
    ''' reached through e changes what later handlers see, while reassigning the ByVal parameter
    ''' itself affects only that handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetTaxLabelsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaxLabelsCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers run one after another in the order they were attached. If one throws, the handlers
    ''' attached after it do not run for that completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetTaxNamesCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaxNamesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetTaxRatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaxRatesCompletedEventArgs)
    
    ''' <summary>
    ''' Two calls of the same operation in flight at once raise the same event twice. Under the
    ''' event-based pattern, the userState object passed when each call is started comes back in
    ''' e.UserState, and it is how the handler tells the two apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetTaxReportDateMethodCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaxReportDateMethodCompletedEventArgs)
    
    ''' <summary>
    ''' If the UI thread waits in a loop or blocks on a flag that the handler sets, the wait never
    ''' ends. The completion is posted to that same thread, so the handler cannot run while the
    ''' thread is waiting.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetTemplatesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetTermsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTermsCompletedEventArgs)
    
    ''' <summary>
    ''' Work placed in the handler runs on the thread the completion was posted to. On the Windows
    ''' Forms UI thread, slow processing there freezes the window until it returns, so long work
    ''' belongs on a background task.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetTestimonialsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTestimonialsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler that touches controls should first check that the form has not been disposed. The
    ''' completion can arrive after the form has closed, and using a disposed control throws
    ''' ObjectDisposedException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetTwilioSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTwilioSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetUploadedImagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetUploadedImagesCompletedEventArgs)
    
    ''' <summary>
    ''' Starting the next call from inside a handler chains operations in a fixed order. Each
    ''' request starts only after the previous answer arrived, so its inputs can be taken from that
    ''' answer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetUserIDFromUserNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserIDFromUserNameCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetUserRelationshipToPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserRelationshipToPropertyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetUserWebsitePropertyIDsCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserWebsitePropertyIDsCompletedEventArgs)
    
    ''' <summary>
    ''' When a Shared method is the handler, the event holds no reference to any instance, so the
    ''' subscription cannot keep a form alive. It lasts until it is removed or the proxy itself is
    ''' collected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetUserWebsitePropertyList2CompletedEventHandler(ByVal sender As Object, ByVal e As GetUserWebsitePropertyList2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetVersionCompletedEventArgs)
    
    ''' <summary>
    ''' RaiseEvent with no attached handler does nothing, so a completion raised before any
    ''' AddHandler has run is lost without any error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetVoicemailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetVoicemailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetVoidBillDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetVoidBillDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWOAuditCompletedEventHandler(ByVal sender As Object, ByVal e As GetWOAuditCompletedEventArgs)
    
    ''' <summary>
    ''' An Async Sub handler returns to the raising code at its first Await. The next attached
    ''' handler can then start before this one finishes, and exceptions thrown after that Await
    ''' never reach the code that raised the event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWebAdvancedSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebAdvancedSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWebGeneralSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebGeneralSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler that opens a modal dialog pumps messages while the dialog is open. Other
    ''' completions' handlers can therefore run in the middle of it, and any state they share has to
    ''' tolerate that re-entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWebSEOCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebSEOCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWebSearchGridKeyLocationCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebSearchGridKeyLocationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWebSiteThemeSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebSiteThemeSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' RemoveHandler removes only the most recently added matching entry. A handler attached twice
    ''' needs two removals before it stops running.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWebSiteThemesCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebSiteThemesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWebsiteLanguagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebsiteLanguagesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWebsiteLocationListsCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebsiteLocationListsCompletedEventArgs)
    
    ''' <summary>
    ''' Calling the delegate's Invoke directly, as a test might, runs the handler at once on the
    ''' calling thread. That bypasses the SynchronizationContext the real completion would be posted
    ''' through.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWebsitePropertyDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebsitePropertyDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetWorksOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As GetWorksOrdersCompletedEventArgs)
    
    ''' <summary>
    ''' A SOAP fault returned by the service reaches the handler as a SoapException in e.Error, and
    ''' a network failure or timeout arrives as a WebException. Both have to be handled inside the
    ''' handler, because the Async call that started the request does not throw them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportDescriptionsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportDescriptionsCompletedEventArgs)
    
    ''' <summary>
    ''' For an operation that changes data, disable whatever starts it until the handler runs.
    ''' Otherwise a second click sends a second request while the first is still pending.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportGenericSpreadsheetBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportGenericSpreadsheetBookingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportGenericSpreadsheetContactsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportGenericSpreadsheetContactsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportGenericSpreadsheetPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As ImportGenericSpreadsheetPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' A method wired both through a Handles clause and through an AddHandler call is subscribed
    ''' twice, and each completion then runs it twice.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportHBBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportHBBookingsCompletedEventArgs)
    
    ''' <summary>
    ''' One method can serve several events by listing them in its Handles clause, but only if its
    ''' parameters fit every listed delegate, for example with e declared as a base class they
    ''' share.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportLiveRezBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportLiveRezBookingsCompletedEventArgs)
    
    ''' <summary>
    ''' Setting a WithEvents field to Nothing detaches every handler wired through Handles clauses
    ''' on that field, which stops them without any RemoveHandler call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportOwnerDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportOwnerDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Attaching the handler just before starting a call and detaching it inside the handler gives
    ''' one handler per call. If starting the call throws, no completion follows, so the handler
    ''' must also be detached in that failure path.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportPropertyDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportPropertyDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportPropertyPlusBookingCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As ImportPropertyPlusBookingCategoriesCompletedEventArgs)
    
    ''' <summary>
    ''' With no SynchronizationContext, the handler runs on a pool thread. An exception left
    ''' unhandled there ends the process instead of reaching an application-level UI exception
    ''' handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportPropertyPlusBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportPropertyPlusBookingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportPropertyPlusPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportPropertyPlusPaymentsCompletedEventArgs)
    
    ''' <summary>
    ''' With Option Strict Off in a handler's file, members called on sender compile through late
    ''' binding. A misspelled member then fails only at run time, with MissingMemberException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportPropertyPlusPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As ImportPropertyPlusPropertiesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportPropertyPlusVendorsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportPropertyPlusVendorsCompletedEventArgs)
    
    ''' <summary>
    ''' When several forms attach handlers to one proxy's event, each handler sees every completion,
    ''' including calls another form started. Each handler therefore has to ignore completions it
    ''' did not start.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportRalletraBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportRalletraBookingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ImportUpdateBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As ImportUpdateBookingsCompletedEventArgs)
    
    ''' <summary>
    ''' A multi-line lambda attached for a single call can capture that call's own inputs, so they
    ''' need not travel through a user state object. The lambda still has to be detached after it
    ''' runs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub IsUserAllowedCylavioBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As IsUserAllowedCylavioBookingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub IsUserAllowedDirectAgentBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As IsUserAllowedDirectAgentBookingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub IsUserCylavioBookingAdminCompletedEventHandler(ByVal sender As Object, ByVal e As IsUserCylavioBookingAdminCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub IsUserMCCompletedEventHandler(ByVal sender As Object, ByVal e As IsUserMCCompletedEventArgs)
    
    ''' <summary>
    ''' RaiseEvent works on the handler list it read when it began. A handler removed by an earlier
    ''' handler during that raise still runs for the current completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub IsUserManagedCompletedEventHandler(ByVal sender As Object, ByVal e As IsUserManagedCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub IsUserSupersiteAgentOnlyCompletedEventHandler(ByVal sender As Object, ByVal e As IsUserSupersiteAgentOnlyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCAddCCCommentCompletedEventHandler(ByVal sender As Object, ByVal e As MCAddCCCommentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCApproveOrDenyCompletedEventHandler(ByVal sender As Object, ByVal e As MCApproveOrDenyCompletedEventArgs)
    
    ''' <summary>
    ''' For any call that changes data on the service, a completion with e.Error set does not tell
    ''' whether the change was applied. The failure may come after the request has reached the
    ''' service, so repeating the call from a failed completion can apply the same change twice.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCApprovePaymentCompletedEventHandler(ByVal sender As Object, ByVal e As MCApprovePaymentCompletedEventArgs)
    
    ''' <summary>
    ''' A handler added while the event is being raised does not run for the current completion. It
    ''' runs only from the next raise onward.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCAuthCCPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As MCAuthCCPaymentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCConvertOldRateBandsCompletedEventHandler(ByVal sender As Object, ByVal e As MCConvertOldRateBandsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCDeclinePaymentCompletedEventHandler(ByVal sender As Object, ByVal e As MCDeclinePaymentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCDeleteCCPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As MCDeleteCCPaymentCompletedEventArgs)
    
    ''' <summary>
    ''' Through relaxed delegate conversion, a handler whose second parameter is a base class of
    ''' this EventArgs type can be attached and shared by several operations. It then needs a cast
    ''' to reach anything specific to one operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCGetCleaningCostsCompletedEventHandler(ByVal sender As Object, ByVal e As MCGetCleaningCostsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCManagesPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As MCManagesPropertyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCRefundPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As MCRefundPaymentCompletedEventArgs)
    
    ''' <summary>
    ''' To await one of these operations, the handler can complete a TaskCompletionSource. The
    ''' handler must then detach itself, or a later call's completion tries to complete the same
    ''' source a second time and throws.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCRemoveOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As MCRemoveOwnerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCRequestApprovalCompletedEventHandler(ByVal sender As Object, ByVal e As MCRequestApprovalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCRequestCRSBookingCompletedEventHandler(ByVal sender As Object, ByVal e As MCRequestCRSBookingCompletedEventArgs)
    
    ''' <summary>
    ''' sender is typed as Object. Under the event-based pattern it is the object that raised the
    ''' event, so a handler shared by several proxies can use TryCast on it to reach the one that
    ''' finished, instead of a field that may point at another instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCResetPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As MCResetPasswordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MCSaveCleaningCostsCompletedEventHandler(ByVal sender As Object, ByVal e As MCSaveCleaningCostsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MarkNotificationMessageAsReadCompletedEventHandler(ByVal sender As Object, ByVal e As MarkNotificationMessageAsReadCompletedEventArgs)
    
    ''' <summary>
    ''' Keeping e after the handler returns, for example in a field, keeps everything it references
    ''' alive until that field is cleared or replaced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MarkVoicemailAsListenedCompletedEventHandler(ByVal sender As Object, ByVal e As MarkVoicemailAsListenedCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub MoveBookingCompletedEventHandler(ByVal sender As Object, ByVal e As MoveBookingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub OwnerResetPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As OwnerResetPasswordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub PhoneSaveWorksOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As PhoneSaveWorksOrdersCompletedEventArgs)
    
    ''' <summary>
    ''' A handler that starts the same call again every time it runs, with no condition to stop it,
    ''' keeps sending requests for as long as the proxy exists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ProcessAllBack2BacksTempCompletedEventHandler(ByVal sender As Object, ByVal e As ProcessAllBack2BacksTempCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub QAAddSelectedPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As QAAddSelectedPropertyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub QADeleteSelectedPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As QADeleteSelectedPropertyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub QASaveSelectedPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As QASaveSelectedPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' This namespace nests under the project's root namespace if one is set. Code in other
    ''' projects therefore refers to these delegates by the combined name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub QBExport_InvoicesCompletedEventHandler(ByVal sender As Object, ByVal e As QBExport_InvoicesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub QuoteAdditionCodeExistsCompletedEventHandler(ByVal sender As Object, ByVal e As QuoteAdditionCodeExistsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub RateBandClashCompletedEventHandler(ByVal sender As Object, ByVal e As RateBandClashCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum RateSetWeeklyDailyMonthly
        
        '''<remarks/>
        Weekly
        
        '''<remarks/>
        Daily
        
        '''<remarks/>
        Monthly
    End Enum
    
    ''' <summary>
    ''' For any operation whose reply carries a RateSetWeeklyDailyMonthly value, text matching none
    ''' of its three member names cannot be read. Under the event-based pattern, that failure
    ''' reaches the handler through e.Error and not as a value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub RecalculateBaseBookingFeeCompletedEventHandler(ByVal sender As Object, ByVal e As RecalculateBaseBookingFeeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_AgentBookingSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As Report_AgentBookingSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' Renaming one of these delegates breaks every declaration that names the type. Handlers
    ''' attached through AddressOf or lambdas do not name it and keep compiling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_ArrivalReport2CompletedEventHandler(ByVal sender As Object, ByVal e As Report_ArrivalReport2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_ArrivalsPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As Report_ArrivalsPropertyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_BookedAdditionsCompletedEventHandler(ByVal sender As Object, ByVal e As Report_BookedAdditionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_BookingDetailCompletedEventHandler(ByVal sender As Object, ByVal e As Report_BookingDetailCompletedEventArgs)
    
    ''' <summary>
    ''' A field of this type can also hold a plain callback outside any event. Invoking such a field
    ''' while it is Nothing throws NullReferenceException, whereas RaiseEvent with no handlers does
    ''' nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_BookingReport1CompletedEventHandler(ByVal sender As Object, ByVal e As Report_BookingReport1CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_BookingReportByAgentCompletedEventHandler(ByVal sender As Object, ByVal e As Report_BookingReportByAgentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_BookingsPaymentsSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As Report_BookingsPaymentsSummaryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_CleaningReport2CompletedEventHandler(ByVal sender As Object, ByVal e As Report_CleaningReport2CompletedEventArgs)
    
    ''' <summary>
    ''' In AddHandler with a lambda written as Sub(s, e), the parameter types are inferred from this
    ''' delegate. e therefore has the matching EventArgs type without being declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_CommissionsReportCompletedEventHandler(ByVal sender As Object, ByVal e As Report_CommissionsReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_DeparturesAndCleansCompletedEventHandler(ByVal sender As Object, ByVal e As Report_DeparturesAndCleansCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_DeparturesCompletedEventHandler(ByVal sender As Object, ByVal e As Report_DeparturesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_EmptyPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As Report_EmptyPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' RemoveHandler finds the delegate to remove by target object and method. AddressOf on the
    ''' same method of the same instance works, but a lambda written out a second time is a
    ''' different delegate, and removing it silently does nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_ExpectedArrivalsCompletedEventHandler(ByVal sender As Object, ByVal e As Report_ExpectedArrivalsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_FullPaymentDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As Report_FullPaymentDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_HotelLicensesCompletedEventHandler(ByVal sender As Object, ByVal e As Report_HotelLicensesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_MCRatesCompletedEventHandler(ByVal sender As Object, ByVal e As Report_MCRatesCompletedEventArgs)
    
    ''' <summary>
    ''' Writing Throw e.Error in a handler replaces that exception's stack trace with the handler's.
    ''' Wrapping it as the inner exception of a new one keeps the original trace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_MonthEndSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As Report_MonthEndSummaryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_OccupancyReportCompletedEventHandler(ByVal sender As Object, ByVal e As Report_OccupancyReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_OccupiedPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As Report_OccupiedPropertiesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_OwnerAccountGlobalCompletedEventHandler(ByVal sender As Object, ByVal e As Report_OwnerAccountGlobalCompletedEventArgs)
    
    ''' <summary>
    ''' A lambda handler reads captured variables when it runs, not when it was attached. A variable
    ''' changed after the call was started is therefore seen with its new value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_OwnerPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As Report_OwnerPaymentsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_PaymentsDueCompletedEventHandler(ByVal sender As Object, ByVal e As Report_PaymentsDueCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_PoolHeatOnOffCompletedEventHandler(ByVal sender As Object, ByVal e As Report_PoolHeatOnOffCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_RefundsDueCompletedEventHandler(ByVal sender As Object, ByVal e As Report_RefundsDueCompletedEventArgs)
    
    ''' <summary>
    ''' A busy indicator or pending-call counter that is raised when a call starts must be lowered
    ''' in every path of the handler, including failure and cancellation. Otherwise it never clears.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_RalletraAgentOweRalletraCompletedEventHandler(ByVal sender As Object, ByVal e As Report_RalletraAgentOweRalletraCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Report_RalletraNetRateCompletedEventHandler(ByVal sender As Object, ByVal e As Report_RalletraNetRateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ResetDescriptionsCompletedEventHandler(ByVal sender As Object, ByVal e As ResetDescriptionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Save1099And1042OverrideAmountsCompletedEventHandler(ByVal sender As Object, ByVal e As Save1099And1042OverrideAmountsCompletedEventArgs)
    
    ''' <summary>
    ''' Events belong to one proxy instance. A handler attached to one instance never hears
    ''' completions of calls made through another instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveAOACategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveAOACategoriesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveAboutUsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveAboutUsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveAccountModuleSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveAccountModuleSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveAgentPropertyListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveAgentPropertyListCompletedEventArgs)
    
    ''' <summary>
    ''' Under Option Strict On in the handler's file, relaxed delegate conversion accepts only
    ''' widening parameter conversions. A handler whose e parameter is a class derived from this
    ''' EventArgs type compiles only where Option Strict is Off.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBalanceDueEmailSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBalanceDueEmailSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBillPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBillPaymentsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBlogCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBlogCategoriesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBlogCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBlogCategoryCompletedEventArgs)
    
    ''' <summary>
    ''' By the time the handler runs, the user may have moved to another record. Comparing a key
    ''' captured when the call started against what the form now shows prevents writing a reply into
    ''' the wrong screen.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBlogEntriesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBlogEntriesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBlogEntryCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBlogEntryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBlogTextCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBlogTextCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBookedQuoteAdditionsForBookingCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBookedQuoteAdditionsForBookingCompletedEventArgs)
    
    ''' <summary>
    ''' Two of these delegate types are unrelated even when one method fits both. An instance of one
    ''' cannot be converted to the other, so each needs its own AddressOf or lambda.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBookedQuoteAdditionsForBookingDSCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBookedQuoteAdditionsForBookingDSCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBookingAgentCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBookingAgentCompletedEventArgs)
    
    ''' <summary>
    ''' Only the class that declares an event can raise it. Code elsewhere can only attach and
    ''' detach handlers, so it cannot simulate a completion by raising the event from outside.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveBookingAgentsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveBookingAgentsCompletedEventArgs)
    
End Namespace
