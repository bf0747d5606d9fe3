' Declares the completion-callback delegate types for this namespace's service operations,
' together with five enums that travel in its XML messages. Every delegate has the same shape: an
' Object sender plus an event-args type named after the same operation, so the args type is the
' only thing that tells two delegates apart. None of the enums gives explicit values, so each one
' counts up from 0 in declaration order. XmlSerializer writes each enum by member name under the
' XML namespace set in its XmlType attribute. Nothing here holds state or needs a call order. The
' risk in changing this code lies in renaming members, or in reordering members that other code
' compares or stores as integers.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioS
    
    ''' <summary>
    ''' Each delegate passes the raising object as an untyped sender and passes an args type whose
    ''' name matches the delegate's prefix. A handler must accept that args type or, through relaxed
    ''' delegate conversion, one of its base types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddAccessControlListCompletedEventHandler(ByVal sender As Object, ByVal e As AddAccessControlListCompletedEventArgs)
    
    ''' <summary>
    ''' One delegate instance can combine several handlers. They run in the order they were added,
    ''' and an exception thrown by one stops the rest from running for that invocation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddNewOrderCompletedEventHandler(ByVal sender As Object, ByVal e As AddNewOrderCompletedEventArgs)
    
    ''' <summary>
    ''' AddSecurePropertyDetailsRow, UpdateSecurePropertyDetailsRow and
    ''' DeleteSecurePropertyDetailsRow each have their own args type. One handler method can serve
    ''' all three only if it accepts a common base of those types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddSecurePropertyDetailsRowCompletedEventHandler(ByVal sender As Object, ByVal e As AddSecurePropertyDetailsRowCompletedEventArgs)
    
    ''' <summary>
    ''' GeneratedCodeAttribute only records a tool name and a version string as metadata. It does
    ''' not change how the delegate binds or runs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddSuperSiteAgentCompletedEventHandler(ByVal sender As Object, ByVal e As AddSuperSiteAgentCompletedEventArgs)
    
    ''' <summary>
    ''' A type of the same name is declared in the CylavioWS namespace. The two are separate types,
    ''' so with both namespaces imported the name must be qualified.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AllowCCDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As AllowCCDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' This BackupProcess is a different type from CylavioWS.BackupProcess, with different members
    ''' and a different XML namespace. The serializer writes members by name, so renaming a member
    ''' breaks the exchange with the service. Converting between the two enums by integer maps
    ''' wrongly: CreditCardPayments is 7 here and 8 there, and 6 is Schedule here but Cleaners
    ''' there.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.rentals.example/WebServices")>  _
    Public Enum BackupProcess
        
        ''' <summary>
        ''' With no explicit values the members count up from 0, so Users is 0 and a
        ''' default-initialized BackupProcess variable holds Users.
        ''' </summary>
        Users
        
        ''' <summary>
        ''' Users, Properties, Bookings, Contacts, Cleans and WorksOrders have the same names and
        ''' values (0 to 5) in both BackupProcess enums.
        ''' </summary>
        Properties
        
        Bookings
        
        Contacts
        
        ''' <summary>
        ''' Cleans is 4 on both sides. It is not the same member as Cleaners, which only the other
        ''' enum declares.
        ''' </summary>
        Cleans
        
        WorksOrders
        
        ''' <summary>
        ''' Schedule is 6 here. Enum.Parse of the text "Schedule" into the other BackupProcess
        ''' throws ArgumentException, because that enum has no such name.
        ''' </summary>
        Schedule
        
        ''' <summary>
        ''' To move a value between the two enums, go through the member name, for example
        ''' [Enum].Parse(GetType(CylavioWS.BackupProcess), value.ToString()). That turns
        ''' CreditCardPayments into the matching member, which a CType on the integer does not.
        ''' </summary>
        CreditCardPayments
        
        ''' <summary>
        ''' Escrow is 8 here, so a cast by integer into the other enum lands on CreditCardPayments.
        ''' This enum's EscrowCategories (9) lands on Escrow there.
        ''' </summary>
        Escrow
        
        EscrowCategories
        
        ''' <summary>
        ''' EscrowLastMonthEnd = 10 and Inventory = 11 match the ordinals in
        ''' CylavioWS.BackupProcess, but the members around them do not. One matching value proves
        ''' nothing about the rest.
        ''' </summary>
        EscrowLastMonthEnd
        
        Inventory
        
        ''' <summary>
        ''' Invoices is 12 and Assets is 13. Cast by integer into the other enum, they become
        ''' InvoicesAssetsAndWarranties and PropertyComments.
        ''' </summary>
        Invoices
        
        Assets
        
        ''' <summary>
        ''' PropertyComments is 14, the highest value. CType still accepts an integer above 14 or
        ''' below 0, but the result matches no member, so Enum.IsDefined returns False and ToString
        ''' gives only the digits.
        ''' </summary>
        PropertyComments
    End Enum
    
    ''' <summary>
    ''' The sender arrives as Object, so a handler must cast it to reach the raising instance. Under
    ''' this file's Option Strict Off, a late-bound call on sender also compiles, but it fails only
    ''' at run time if the member is missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub CreateDefaultGuestOwnerQuoteTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As CreateDefaultGuestOwnerQuoteTemplatesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub CreateNewUserCompletedEventHandler(ByVal sender As Object, ByVal e As CreateNewUserCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub DataBackupCompletedEventHandler(ByVal sender As Object, ByVal e As DataBackupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub DeleteAccessControlListCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteAccessControlListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub DeleteCreditCardCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteCreditCardCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub DeleteSecurePropertyDetailsRowCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteSecurePropertyDetailsRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub EmailWelcomeToUserCompletedEventHandler(ByVal sender As Object, ByVal e As EmailWelcomeToUserCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ForgotPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As ForgotPasswordCompletedEventArgs)
    
    ''' <summary>
    ''' GetACL and GetAccessControlList are separate delegates with separate args types. Delegate
    ''' types do not convert to each other even when their shapes match, so an instance of one
    ''' cannot be passed where the other is expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetACLCompletedEventHandler(ByVal sender As Object, ByVal e As GetACLCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetAccessControlListCompletedEventHandler(ByVal sender As Object, ByVal e As GetAccessControlListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetAllowOwnersToSeeOwnerBookingAmountCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllowOwnersToSeeOwnerBookingAmountCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCDCompletedEventHandler(ByVal sender As Object, ByVal e As GetCDCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCleaningReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetCleaningReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetCustomerCCSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerCCSummaryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetEmailPollingUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetEmailPollingUsersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetGoogleDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetGoogleDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetHAAccountDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetHAAccountDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetIPAddressCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPAddressCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetIPListCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetInvoicePaymentContactsCompletedEventHandler(ByVal sender As Object, ByVal e As GetInvoicePaymentContactsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetLBCCompletedEventHandler(ByVal sender As Object, ByVal e As GetLBCCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetLicensedPropertyCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetLicensedPropertyCountCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetMCCommissionPercentageCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCCommissionPercentageCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetOwnerAccessLevelCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerAccessLevelCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPropertyDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertyDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetVersionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub HasPEMFileCompletedEventHandler(ByVal sender As Object, ByVal e As HasPEMFileCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub IsRentPaymentEnabledCompletedEventHandler(ByVal sender As Object, ByVal e As IsRentPaymentEnabledCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub IsUserMCCompletedEventHandler(ByVal sender As Object, ByVal e As IsUserMCCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub LiveMCAuthCCPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As LiveMCAuthCCPaymentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub LiveMCTakeCCPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As LiveMCTakeCCPaymentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub LogonCompletedEventHandler(ByVal sender As Object, ByVal e As LogonCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub RestrictByIPCompletedEventHandler(ByVal sender As Object, ByVal e As RestrictByIPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveHAAccountDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveHAAccountDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveIPListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveIPListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveLBCCompletedEventHandler(ByVal sender As Object, ByVal e As SaveLBCCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SaveSecurePropertyDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveSecurePropertyDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub SignupNewUserCompletedEventHandler(ByVal sender As Object, ByVal e As SignupNewUserCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub TakeLiveCCPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As TakeLiveCCPaymentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateAccessControlCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAccessControlCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateAccessControlListCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAccessControlListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateCreditCardCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCreditCardCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateSecurePropertyDetailsRowCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSecurePropertyDetailsRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UserAlreadyPaidActivationFeeCompletedEventHandler(ByVal sender As Object, ByVal e As UserAlreadyPaidActivationFeeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UserControlPasswordAlreadyExistsCompletedEventHandler(ByVal sender As Object, ByVal e As UserControlPasswordAlreadyExistsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UserControlUsernameAlreadyExistsCompletedEventHandler(ByVal sender As Object, ByVal e As UserControlUsernameAlreadyExistsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebAddIPRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As WebAddIPRestrictionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebDeleteIPRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As WebDeleteIPRestrictionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebSetIPRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As WebSetIPRestrictionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebUpdateIPRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As WebUpdateIPRestrictionCompletedEventArgs)
    
    ''' <summary>
    ''' The XmlType namespace ties this enum to the same service schema as the other enums in this
    ''' file. The serializer writes the member name, such as Managed, not its ordinal 2.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.rentals.example/WebServices")>  _
    Public Enum enumCylavioVersion
        
        ''' <summary>
        ''' FullMC is 0, so an enumCylavioVersion field that is never assigned reads as FullMC. Code
        ''' cannot tell an unset field from a real FullMC.
        ''' </summary>
        FullMC
        
        SelfManaged
        
        Managed
        
        ''' <summary>
        ''' NotManagedAndNotMC is 3. Adding a member after it keeps 0 to 3 unchanged, while
        ''' inserting one earlier shifts every later value.
        ''' </summary>
        NotManagedAndNotMC
    End Enum
    
    ''' <summary>
    ''' Values run ActivationFee 0, OnGoingFee 1, SetupAdminCharges 2. Only the names travel in XML,
    ''' so the ordinals matter only where code stores or compares the integer.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.rentals.example/WebServices")>  _
    Public Enum enumPaymentType
        
        ''' <summary>
        ''' Because ActivationFee is 0, both New enumPaymentType() and CType(0, enumPaymentType)
        ''' give ActivationFee.
        ''' </summary>
        ActivationFee
        
        OnGoingFee
        
        SetupAdminCharges
    End Enum
    
    ''' <summary>
    ''' Members run Payment 0, SecDepAuthOnly 1, SecDepCharge 2, CancelSecDep 3. The enum has no
    ''' Flags attribute, and SecDepAuthOnly Or SecDepCharge gives 3, which reads back as
    ''' CancelSecDep.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.rentals.example/WebServices")>  _
    Public Enum enumTransactionType
        
        Payment
        
        SecDepAuthOnly
        
        SecDepCharge
        
        CancelSecDep
    End Enum
    
    ''' <summary>
    ''' Values are Standard 0, Premium 1, Ultimate 2. Ordering tests such as version &gt;= Premium
    ''' follow these integers, so inserting a member in the middle changes which values pass such
    ''' tests.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.rentals.example/WebServices")>  _
    Public Enum enumVersion
        
        Standard
        
        Premium
        
        Ultimate
    End Enum
    
    ''' <summary>
    ''' VB identifiers ignore case, so the lowercase first letter carries no meaning to the
    ''' compiler. This delegate differs from GetPropertyDetailsCompletedEventHandler only by its
    ''' prefix, and its args type is separate too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub iPhoneGetPropertyDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As iPhoneGetPropertyDetailsCompletedEventArgs)
    
End Namespace
