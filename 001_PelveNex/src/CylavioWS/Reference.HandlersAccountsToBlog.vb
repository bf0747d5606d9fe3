' Wraps the outcome of finished service calls for event handlers, and declares the matching
' handler delegates and a backup-process enum for this namespace's service. Each args class
' receives a results array plus the error, cancellation flag and user state through its Friend
' constructor. The last three go to AsyncCompletedEventArgs, and the array is kept as given. A
' handler reads Result, which first rethrows any recorded failure and only then casts element 0 to
' the operation's return type: String for three classes and DataSet for the fourth. The delegates
' hold no state and need no call order. The enum's member names are what XmlSerializer writes,
' under the enum's own XML namespace.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
    ''' DesignerCategory("code") makes design tools open the class as code rather than in a
    ''' designer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveExtraCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array passed at construction. Result reads only element 0, so any further
        ''' elements are kept but never exposed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly. exception, cancelled and userState go to
        ''' AsyncCompletedEventArgs, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' When Error is set, RaiseExceptionIfNecessary throws a TargetInvocationException
                ' that wraps it. When Cancelled is True, it throws InvalidOperationException.
                ' Either way the array is never read, so a handler should test Error and Cancelled
                ' before reading Result.
                Me.RaiseExceptionIfNecessary()
                ' CType from Object to String returns Nothing for a Nothing element. An empty
                ' array makes this line throw IndexOutOfRangeException instead.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as SaveExtraCompletedEventArgs: the outcome is the first array element, typed as
    ''' String.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveBookingBaseRatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The field takes the caller's array itself, not a copy, so a later write to that
            ' array by whoever built it changes what Result returns.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result can be read any number of times. Each read repeats the exception check and the
        ''' conversion, and nothing is cached.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' SaveBookingBaseRate and SaveBookingBaseRates have separate args classes with identical
    ''' members. An instance of one cannot be cast to the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveBookingBaseRateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The base constructor runs first, so Error, Cancelled and UserState are set before the
        ''' results array is stored.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                ' With CType from Object, a non-string element such as a boxed Integer 5 comes
                ' back as the text "5" rather than being rejected.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike the three String-returning classes above, this one hands its outcome back as a
    ''' DataSet.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QBExport_InvoicesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' exception is Nothing for a call that succeeded. Result reaches the array only when
        ''' exception is Nothing and cancelled is False.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The DataSet is returned as the same reference on every read, so changes one handler
        ''' makes to its tables are seen by every later reader of Result.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                ' CType to DataSet is a reference cast. Nothing passes through, and an element of
                ' any other type throws InvalidCastException.
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each delegate below is a handler signature for a finished operation. It takes an Object
    ''' sender and an args type named after the same operation, and as a Sub it returns nothing to
    ''' whoever invokes it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AccountsModuleCreateNewBatchCompletedEventHandler(ByVal sender As Object, ByVal e As AccountsModuleCreateNewBatchCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddAOACategoryCompletedEventHandler(ByVal sender As Object, ByVal e As AddAOACategoryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddAgentPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As AddAgentPropertyCompletedEventArgs)
    
    ''' <summary>
    ''' AddAllTaxDetailsToEscrow and AddTaxToEscrow are distinct delegates with distinct args types.
    ''' A handler written for one does not bind to the other unless it accepts a shared base type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddAllTaxDetailsToEscrowCompletedEventHandler(ByVal sender As Object, ByVal e As AddAllTaxDetailsToEscrowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddBillPaymentOrAssetCompletedEventHandler(ByVal sender As Object, ByVal e As AddBillPaymentOrAssetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddBlackoutDatesCompletedEventHandler(ByVal sender As Object, ByVal e As AddBlackoutDatesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddBlogCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As AddBlogCategoryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddBlogEntryCompletedEventHandler(ByVal sender As Object, ByVal e As AddBlogEntryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddBookedQuoteAdditionCompletedEventHandler(ByVal sender As Object, ByVal e As AddBookedQuoteAdditionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddBookingCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As AddBookingCategoryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddCleanCompletedEventHandler(ByVal sender As Object, ByVal e As AddCleanCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddContactCompletedEventHandler(ByVal sender As Object, ByVal e As AddContactCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddCurrencyConversionCompletedEventHandler(ByVal sender As Object, ByVal e As AddCurrencyConversionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddCustomWebPageCompletedEventHandler(ByVal sender As Object, ByVal e As AddCustomWebPageCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddDescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As AddDescriptionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddDomainNameCompletedEventHandler(ByVal sender As Object, ByVal e As AddDomainNameCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddEmailTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As AddEmailTemplateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddGuestPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As AddGuestPaymentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddGuestReviewCompletedEventHandler(ByVal sender As Object, ByVal e As AddGuestReviewCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddInvoiceBatchCompletedEventHandler(ByVal sender As Object, ByVal e As AddInvoiceBatchCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddNewCylavioBookingCompletedEventHandler(ByVal sender As Object, ByVal e As AddNewCylavioBookingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddNewDescriptionSetCompletedEventHandler(ByVal sender As Object, ByVal e As AddNewDescriptionSetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddNewInventoryItemCompletedEventHandler(ByVal sender As Object, ByVal e As AddNewInventoryItemCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddNewPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As AddNewPropertyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddNewTaxLocationCompletedEventHandler(ByVal sender As Object, ByVal e As AddNewTaxLocationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddNewsItemCompletedEventHandler(ByVal sender As Object, ByVal e As AddNewsItemCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddPartyMemberCompletedEventHandler(ByVal sender As Object, ByVal e As AddPartyMemberCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddPropertyCommentCompletedEventHandler(ByVal sender As Object, ByVal e As AddPropertyCommentCompletedEventArgs)
    
    ''' <summary>
    ''' AddBookedQuoteAddition and AddQuoteAddition differ only by the Booked prefix, but they are
    ''' separate delegate types with separate args classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddQuoteAdditionCompletedEventHandler(ByVal sender As Object, ByVal e As AddQuoteAdditionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddQuoteOrBookingCompletedEventHandler(ByVal sender As Object, ByVal e As AddQuoteOrBookingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddQuoteTypeCompletedEventHandler(ByVal sender As Object, ByVal e As AddQuoteTypeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddRateBandCompletedEventHandler(ByVal sender As Object, ByVal e As AddRateBandCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddRateSetCompletedEventHandler(ByVal sender As Object, ByVal e As AddRateSetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddTaxToEscrowCompletedEventHandler(ByVal sender As Object, ByVal e As AddTaxToEscrowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddTermsCompletedEventHandler(ByVal sender As Object, ByVal e As AddTermsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddWOToEscrowCompletedEventHandler(ByVal sender As Object, ByVal e As AddWOToEscrowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddWebsiteLocationCompletedEventHandler(ByVal sender As Object, ByVal e As AddWebsiteLocationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AddWorksOrderCompletedEventHandler(ByVal sender As Object, ByVal e As AddWorksOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AgentLogonCompletedEventHandler(ByVal sender As Object, ByVal e As AgentLogonCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AgentRequiresBookingApprovalCompletedEventHandler(ByVal sender As Object, ByVal e As AgentRequiresBookingApprovalCompletedEventArgs)
    
    ''' <summary>
    ''' This is a separate type from the AllowCCDetailsCompletedEventHandler in CylavioS; qualify
    ''' the name when both namespaces are imported.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AllowCCDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As AllowCCDetailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ApprovePendingAgentBookingCompletedEventHandler(ByVal sender As Object, ByVal e As ApprovePendingAgentBookingCompletedEventArgs)
    
    ''' <summary>
    ''' A method written for AssignCCPaymentToBooking can be attached through
    ''' AssignCCPaymentToEscrowCompletedEventHandler only if its second parameter accepts the escrow
    ''' args type or a base of it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AssignCCPaymentToBookingCompletedEventHandler(ByVal sender As Object, ByVal e As AssignCCPaymentToBookingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AssignCCPaymentToEscrowCompletedEventHandler(ByVal sender As Object, ByVal e As AssignCCPaymentToEscrowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AutoAllocatePropertiesToAgentCompletedEventHandler(ByVal sender As Object, ByVal e As AutoAllocatePropertiesToAgentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AutoProcessRecurringChargesCompletedEventHandler(ByVal sender As Object, ByVal e As AutoProcessRecurringChargesCompletedEventArgs)
    
    ''' <summary>
    ''' This BackupProcess is separate from CylavioS.BackupProcess and uses a different XML
    ''' namespace. Cleaners, SecurePropertyDetails and InvoicesAssetsAndWarranties exist only here,
    ''' while Schedule, EscrowCategories, Invoices and Assets exist only there. Pass each value to
    ''' the service that uses the matching namespace; an unknown name fails to deserialize.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://rentals.example/")>  _
    Public Enum BackupProcess
        
        ''' <summary>
        ''' Users is 0 here as in the other BackupProcess, so a default-initialized value means
        ''' Users on both sides.
        ''' </summary>
        Users
        
        Properties
        
        Bookings
        
        Contacts
        
        Cleans
        
        WorksOrders
        
        ''' <summary>
        ''' Cleaners = 6 and SecurePropertyDetails = 7 push CreditCardPayments to 8 and Escrow to 9,
        ''' one higher than in CylavioS.BackupProcess.
        ''' </summary>
        Cleaners
        
        ''' <summary>
        ''' SecurePropertyDetails is 7. Cast by integer into CylavioS.BackupProcess, it becomes
        ''' CreditCardPayments.
        ''' </summary>
        SecurePropertyDetails
        
        CreditCardPayments
        
        Escrow
        
        EscrowLastMonthEnd
        
        Inventory
        
        ''' <summary>
        ''' Neither this name nor ordinal 12 matches a member of CylavioS.BackupProcess, where 12 is
        ''' Invoices and 13 is Assets.
        ''' </summary>
        InvoicesAssetsAndWarranties
        
        ''' <summary>
        ''' PropertyComments is 13 here and 14 in CylavioS.BackupProcess. An incoming 14 cast into
        ''' this enum names no member, and Enum.IsDefined returns False for it.
        ''' </summary>
        PropertyComments
    End Enum
    
    ''' <summary>
    ''' As a Sub delegate it returns nothing to the raiser. Anything a handler needs to pass on must
    ''' go through state outside the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub BlogCategoryContainEntriesCompletedEventHandler(ByVal sender As Object, ByVal e As BlogCategoryContainEntriesCompletedEventArgs)
    
End Namespace
