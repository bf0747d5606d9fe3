Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub getBookingFormNameCompletedEventHandler(ByVal sender As Object, ByVal e As getBookingFormNameCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub getCustomReportDataCompletedEventHandler(ByVal sender As Object, ByVal e As getCustomReportDataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub getWebsiteSearchGridCompletedEventHandler(ByVal sender As Object, ByVal e As getWebsiteSearchGridCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub iPhoneGetBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As iPhoneGetBookingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub iPhoneGetCleansCompletedEventHandler(ByVal sender As Object, ByVal e As iPhoneGetCleansCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebGetQuotesCompletedEventHandler(ByVal sender As Object, ByVal e As WebGetQuotesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebGetRecurringEscrowPaymentsPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As WebGetRecurringEscrowPaymentsPropertiesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebSaveInventoryItemCompletedEventHandler(ByVal sender As Object, ByVal e As WebSaveInventoryItemCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebSaveOnlineBookingSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As WebSaveOnlineBookingSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebSaveTermsCompletedEventHandler(ByVal sender As Object, ByVal e As WebSaveTermsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebSaveWorksOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As WebSaveWorksOrdersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub WebUpdateEscrowRecurringPaymentsPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As WebUpdateEscrowRecurringPaymentsPropertiesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum ePaymentType
        
        '''<remarks/>
        Payment
        
        '''<remarks/>
        SecurityDeposit
        
        '''<remarks/>
        OwnerPayment
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eCCStatus
        
        '''<remarks/>
        Pending
        
        '''<remarks/>
        Approved
        
        '''<remarks/>
        Authorized
        
        '''<remarks/>
        Declined
        
        '''<remarks/>
        Refunded
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eSortType
        
        '''<remarks/>
        ByPropertyList
        
        '''<remarks/>
        ByAvailability
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eGuestReviewsApprovalType
        
        '''<remarks/>
        All
        
        '''<remarks/>
        UnapprovedOnly
        
        '''<remarks/>
        ApprovedOnly
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum enumTaxType
        
        '''<remarks/>
        SalesTax
        
        '''<remarks/>
        TouristTax
        
        '''<remarks/>
        OtherTax
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eGetQuotesType
        
        '''<remarks/>
        Quotes
        
        '''<remarks/>
        PendingAgentBookings
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eDashBoardPage
        
        '''<remarks/>
        Arrivals
        
        '''<remarks/>
        Departures
        
        '''<remarks/>
        CCPayments
        
        '''<remarks/>
        Cleans
        
        '''<remarks/>
        OwnerAccounts
        
        '''<remarks/>
        WorkOrders
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum enumEmailConfirmationType
        
        '''<remarks/>
        GuestConfirmation
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum ePaymentTakenBy
        
        '''<remarks/>
        MC
        
        '''<remarks/>
        Agent
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eBookingType
        
        '''<remarks/>
        NativeBooking
        
        '''<remarks/>
        AgentBooking
        
        '''<remarks/>
        OutboundBooking
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum enumUserRelationshipToProperty
        
        '''<remarks/>
        None
        
        '''<remarks/>
        Owner
        
        '''<remarks/>
        MC
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum enumReportType
        
        '''<remarks/>
        OwnerAccount
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum enumImportType
        
        '''<remarks/>
        AddNew
        
        '''<remarks/>
        Update
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum enumCurrency
        
        '''<remarks/>
        USD
        
        '''<remarks/>
        GBP
        
        '''<remarks/>
        EUR
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eGuestPaymentMethod
        
        '''<remarks/>
        CreditCard
        
        '''<remarks/>
        Check
        
        '''<remarks/>
        Cash
        
        '''<remarks/>
        Wire
        
        '''<remarks/>
        Other
        
        '''<remarks/>
        NotSpecified
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eCommissionsReport_DateRule
        
        '''<remarks/>
        DateBooked
        
        '''<remarks/>
        ArrivalDate
        
        '''<remarks/>
        DepartureDate
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eBalanceToGet
        
        '''<remarks/>
        LastClosedMonth
        
        '''<remarks/>
        Today
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum ePaymentMethod
        
        '''<remarks/>
        CreditCard
        
        '''<remarks/>
        Check
        
        '''<remarks/>
        Cash
        
        '''<remarks/>
        Wire
        
        '''<remarks/>
        Other
        
        '''<remarks/>
        NotSpecified
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eDisbursementRule
        
        '''<remarks/>
        ArrivalDatePassed
        
        '''<remarks/>
        DepartureDatePassed
        
        '''<remarks/>
        ArrivalDatePassedAndPaidInFull
        
        '''<remarks/>
        DepartureDatePassedAndPaidInFull
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum eAccountsExportType
        
        '''<remarks/>
        QuickBooks
        
        '''<remarks/>
        StandardCSV
        
        '''<remarks/>
        PeachTree
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum enumVersion
        
        '''<remarks/>
        Standard
        
        '''<remarks/>
        Premium
        
        '''<remarks/>
        Ultimate
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum enumCylavioVersion
        
        '''<remarks/>
        FullMC
        
        '''<remarks/>
        SelfManaged
        
        '''<remarks/>
        Managed
        
        '''<remarks/>
        NotManagedAndNotMC
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Enum enumDefaultBookingCategories
        
        '''<remarks/>
        CRS_PacklateBooking
        
        '''<remarks/>
        BlackoutDates
        
        '''<remarks/>
        CRS_Booking
        
        '''<remarks/>
        OwnerBooking
        
        '''<remarks/>
        MCBooking
        
        '''<remarks/>
        TOBooking
        
        '''<remarks/>
        OnlineBooking
    End Enum
    
End Namespace
