' Plain data classes that XmlSerializer turns into and out of the XML messages of a web service,
' each public read/write property becoming one child element in the service's XML namespace. Every
' property shown only reads or writes its own private field, so no class validates, computes or
' links values. Some classes nest others: sBookingAOADetails holds two sAOACategory objects,
' strucGetOptionalQuoteAdditions holds a strucPropertyTaxRates, and
' sGetWebsitePropertyDetailsResults holds a strucQuoteResults. Several carry a
' System.Data.DataSet, which writes its own schema and rows into the message. No state is shared
' between instances and no call order is needed; an object holds exactly what its last setter or
' the deserializer put in it.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    ''' <summary>
    ''' The attributes mark the class as tool-generated, allow runtime serialization, make the
    ''' debugger step over its accessors, keep Visual Studio in code view, and put its XML type in
    ''' the service namespace. XmlSerializer names each element exactly after its property, with
    ''' case kept, so renaming or retyping a property changes the XML it writes and reads.
    ''' sApplyTaxTo holds three tax rates and, for each tax, one flag for each of four charges,
    ''' twelve flags in all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sApplyTaxTo
        Inherits Object
        
        ''' <summary>
        ''' The twelve flags form a grid of tax number by charge: rental, pool heat, clean fee,
        ''' booking fee. A new instance has all of them False. With no Specified companion or
        ''' default-value attribute, each Boolean is always written, so False goes out as an
        ''' explicit element rather than being left out.
        ''' </summary>
        Private chargeTax1OnRentalField As Boolean
        
        Private chargeTax2OnRentalField As Boolean
        
        Private chargeTax3OnRentalField As Boolean
        
        Private chargeTax1OnPoolHeatField As Boolean
        
        Private chargeTax2OnPoolHeatField As Boolean
        
        Private chargeTax3OnPoolHeatField As Boolean
        
        Private chargeTax1OnCleanFeeField As Boolean
        
        Private chargeTax2OnCleanFeeField As Boolean
        
        Private chargeTax3OnCleanFeeField As Boolean
        
        Private chargeTax1OnBookingFeeField As Boolean
        
        Private chargeTax2OnBookingFeeField As Boolean
        
        Private chargeTax3OnBookingFeeField As Boolean
        
        ''' <summary>
        ''' The three rates have no range check and are not tied to the flags, so a rate is still
        ''' sent when all its flags are False. Decimal keeps exact base-10 digits, and XmlSerializer
        ''' writes it in invariant culture, so 6.5 travels as the text 6.5 with no binary rounding
        ''' and no locale comma.
        ''' </summary>
        Private tax1PercentField As Decimal
        
        Private tax2PercentField As Decimal
        
        Private tax3PercentField As Decimal
        
        ''' <summary>
        ''' Like every accessor in this document, Get returns the backing field as it stands and Set
        ''' stores the incoming value with no check, conversion or change notification. Reading a
        ''' property never alters state, and repeated sets simply overwrite.
        ''' </summary>
        Public Property ChargeTax1OnRental() As Boolean
            Get
                Return Me.chargeTax1OnRentalField
            End Get
            Set
                Me.chargeTax1OnRentalField = value
            End Set
        End Property
        
        Public Property ChargeTax2OnRental() As Boolean
            Get
                Return Me.chargeTax2OnRentalField
            End Get
            Set
                Me.chargeTax2OnRentalField = value
            End Set
        End Property
        
        Public Property ChargeTax3OnRental() As Boolean
            Get
                Return Me.chargeTax3OnRentalField
            End Get
            Set
                Me.chargeTax3OnRentalField = value
            End Set
        End Property
        
        Public Property ChargeTax1OnPoolHeat() As Boolean
            Get
                Return Me.chargeTax1OnPoolHeatField
            End Get
            Set
                Me.chargeTax1OnPoolHeatField = value
            End Set
        End Property
        
        Public Property ChargeTax2OnPoolHeat() As Boolean
            Get
                Return Me.chargeTax2OnPoolHeatField
            End Get
            Set
                Me.chargeTax2OnPoolHeatField = value
            End Set
        End Property
        
        Public Property ChargeTax3OnPoolHeat() As Boolean
            Get
                Return Me.chargeTax3OnPoolHeatField
            End Get
            Set
                Me.chargeTax3OnPoolHeatField = value
            End Set
        End Property
        
        Public Property ChargeTax1OnCleanFee() As Boolean
            Get
                Return Me.chargeTax1OnCleanFeeField
            End Get
            Set
                Me.chargeTax1OnCleanFeeField = value
            End Set
        End Property
        
        Public Property ChargeTax2OnCleanFee() As Boolean
            Get
                Return Me.chargeTax2OnCleanFeeField
            End Get
            Set
                Me.chargeTax2OnCleanFeeField = value
            End Set
        End Property
        
        Public Property ChargeTax3OnCleanFee() As Boolean
            Get
                Return Me.chargeTax3OnCleanFeeField
            End Get
            Set
                Me.chargeTax3OnCleanFeeField = value
            End Set
        End Property
        
        Public Property ChargeTax1OnBookingFee() As Boolean
            Get
                Return Me.chargeTax1OnBookingFeeField
            End Get
            Set
                Me.chargeTax1OnBookingFeeField = value
            End Set
        End Property
        
        Public Property ChargeTax2OnBookingFee() As Boolean
            Get
                Return Me.chargeTax2OnBookingFeeField
            End Get
            Set
                Me.chargeTax2OnBookingFeeField = value
            End Set
        End Property
        
        Public Property ChargeTax3OnBookingFee() As Boolean
            Get
                Return Me.chargeTax3OnBookingFeeField
            End Get
            Set
                Me.chargeTax3OnBookingFeeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only the digit in the name pairs Tax1Percent with the ChargeTax1On flags; no code here
        ''' combines a rate with its flags or with a charge amount.
        ''' </summary>
        Public Property Tax1Percent() As Decimal
            Get
                Return Me.tax1PercentField
            End Get
            Set
                Me.tax1PercentField = value
            End Set
        End Property
        
        Public Property Tax2Percent() As Decimal
            Get
                Return Me.tax2PercentField
            End Get
            Set
                Me.tax2PercentField = value
            End Set
        End Property
        
        Public Property Tax3Percent() As Decimal
            Get
                Return Me.tax3PercentField
            End Get
            Set
                Me.tax3PercentField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Groups the four values returned for one email template: markup, name, integer category and
    ''' subject line. The three strings start as Nothing. XmlSerializer omits a Nothing string, and
    ''' when reading, a missing element leaves the property Nothing, so callers should check before
    ''' use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class GetEmailTemplateHTMLResult
        Inherits Object
        
        Private templateHTMLField As String
        
        Private templateNameField As String
        
        Private templateCategoryField As Integer
        
        Private templateEmailSubjectField As String
        
        ''' <summary>
        ''' The markup is carried as ordinary text. XmlSerializer escapes characters such as &lt;
        ''' and &amp; when writing and restores them when reading, so the HTML round-trips unchanged
        ''' without hand encoding. Characters that XML forbids, such as most control characters,
        ''' make writing fail.
        ''' </summary>
        Public Property TemplateHTML() As String
            Get
                Return Me.templateHTMLField
            End Get
            Set
                Me.templateHTMLField = value
            End Set
        End Property
        
        Public Property TemplateName() As String
            Get
                Return Me.templateNameField
            End Get
            Set
                Me.templateNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TemplateCategory is a bare Integer with no enum behind it, so any number is accepted,
        ''' and an absent element reads back as 0.
        ''' </summary>
        Public Property TemplateCategory() As Integer
            Get
                Return Me.templateCategoryField
            End Get
            Set
                Me.templateCategoryField = value
            End Set
        End Property
        
        Public Property TemplateEmailSubject() As String
            Get
                Return Me.templateEmailSubjectField
            End Get
            Set
                Me.templateEmailSubjectField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a DataSet with one integer category number. Neither member refers to the other, so the
    ''' class does not check that the category matches anything in the tables.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sAddBookingSettings
        Inherits Object
        
        ''' <summary>
        ''' DataSet implements IXmlSerializable, so XmlSerializer hands it the writer and it writes
        ''' its own schema followed by its rows. The reader rebuilds tables and columns from that
        ''' schema, so the table layout travels with each message instead of being fixed by this
        ''' class.
        ''' </summary>
        Private dsField As System.Data.DataSet
        
        Private propertyAOACategoryField As Integer
        
        Public Property DS() As System.Data.DataSet
            Get
                Return Me.dsField
            End Get
            Set
                Me.dsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An element that is missing on read leaves this property at 0; the class cannot tell that
        ''' apart from an explicit 0.
        ''' </summary>
        Public Property PropertyAOACategory() As Integer
            Get
                Return Me.propertyAOACategoryField
            End Get
            Set
                Me.propertyAOACategoryField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds two sAOACategory objects of the same shape, one under the booking name and one under
    ''' the property name. Each is written as a child element holding ID, Description and Rank. A
    ''' Nothing reference is left out and reads back as Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sBookingAOADetails
        Inherits Object
        
        Private bookingAOADetailsField As sAOACategory
        
        ''' <summary>
        ''' The field and its property are spelled ProprtyAOADetails. The element name follows the
        ''' property spelling exactly, so renaming it on one side only would make the deserializer
        ''' skip the element as unknown and leave the value Nothing.
        ''' </summary>
        Private proprtyAOADetailsField As sAOACategory
        
        Public Property BookingAOADetails() As sAOACategory
            Get
                Return Me.bookingAOADetailsField
            End Get
            Set
                Me.bookingAOADetailsField = value
            End Set
        End Property
        
        Public Property ProprtyAOADetails() As sAOACategory
            Get
                Return Me.proprtyAOADetailsField
            End Get
            Set
                Me.proprtyAOADetailsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A small record of an integer ID, a text description and an integer rank. The class only
    ''' stores Rank and never sorts or compares by it, so any order built from Rank depends on
    ''' whoever fills or reads these objects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sAOACategory
        Inherits Object
        
        Private idField As Integer
        
        Private descriptionField As String
        
        Private rankField As Integer
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property Rank() As Integer
            Get
                Return Me.rankField
            End Get
            Set
                Me.rankField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A flat record for one booking: its ID, dates and guest name, the booking's category as ID,
    ''' text and rank, the current property's ID, name and category as ID and text, and a DataSet
    ''' under NewPropertyList. Only the booking side carries a rank; the current property's category
    ''' has no rank member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class GetMoveAOABookingDetailsReturn
        Inherits Object
        
        Private bookingIDField As Integer
        
        ''' <summary>
        ''' Date is a value type, so an absent element reads back as Date's minimum value rather
        ''' than Nothing; in Visual Basic, comparing with Nothing tests for that same value.
        ''' XmlSerializer writes the DateTime Kind, a UTC marker for Utc, the local offset for Local
        ''' and nothing for Unspecified, so the same clock time can be read differently across time
        ''' zones.
        ''' </summary>
        Private arrivalDateField As Date
        
        ''' <summary>
        ''' Nothing here requires DepartureDate to follow ArrivalDate; the two are stored
        ''' independently, and equal or reversed dates pass through untouched.
        ''' </summary>
        Private departureDateField As Date
        
        Private guestNameField As String
        
        Private bookingAOAIDField As Integer
        
        Private bookingAOACategoryField As String
        
        Private bookingAOARankField As Integer
        
        Private currentPropertyIDField As Integer
        
        Private currentPropertyAOAIDField As Integer
        
        Private currentPropertyAOACategoryField As String
        
        Private currentPropertyNameField As String
        
        ''' <summary>
        ''' NewPropertyList is a whole DataSet, not a list type, so its rows and columns are
        ''' whatever schema the sender embeds. Code reading it has to find tables and columns by
        ''' name or index at run time.
        ''' </summary>
        Private newPropertyListField As System.Data.DataSet
        
        Public Property BookingID() As Integer
            Get
                Return Me.bookingIDField
            End Get
            Set
                Me.bookingIDField = value
            End Set
        End Property
        
        Public Property ArrivalDate() As Date
            Get
                Return Me.arrivalDateField
            End Get
            Set
                Me.arrivalDateField = value
            End Set
        End Property
        
        Public Property DepartureDate() As Date
            Get
                Return Me.departureDateField
            End Get
            Set
                Me.departureDateField = value
            End Set
        End Property
        
        Public Property GuestName() As String
            Get
                Return Me.guestNameField
            End Get
            Set
                Me.guestNameField = value
            End Set
        End Property
        
        Public Property BookingAOAID() As Integer
            Get
                Return Me.bookingAOAIDField
            End Get
            Set
                Me.bookingAOAIDField = value
            End Set
        End Property
        
        Public Property BookingAOACategory() As String
            Get
                Return Me.bookingAOACategoryField
            End Get
            Set
                Me.bookingAOACategoryField = value
            End Set
        End Property
        
        Public Property BookingAOARank() As Integer
            Get
                Return Me.bookingAOARankField
            End Get
            Set
                Me.bookingAOARankField = value
            End Set
        End Property
        
        Public Property CurrentPropertyID() As Integer
            Get
                Return Me.currentPropertyIDField
            End Get
            Set
                Me.currentPropertyIDField = value
            End Set
        End Property
        
        Public Property CurrentPropertyAOAID() As Integer
            Get
                Return Me.currentPropertyAOAIDField
            End Get
            Set
                Me.currentPropertyAOAIDField = value
            End Set
        End Property
        
        Public Property CurrentPropertyAOACategory() As String
            Get
                Return Me.currentPropertyAOACategoryField
            End Get
            Set
                Me.currentPropertyAOACategoryField = value
            End Set
        End Property
        
        Public Property CurrentPropertyName() As String
            Get
                Return Me.currentPropertyNameField
            End Get
            Set
                Me.currentPropertyNameField = value
            End Set
        End Property
        
        Public Property NewPropertyList() As System.Data.DataSet
            Get
                Return Me.newPropertyListField
            End Get
            Set
                Me.newPropertyListField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Settings with an on/off flag, a start date and two enum values. AccountsModuleStartDate and
    ''' the enums are kept and sent even when AccountsModuleEnabled is False, since nothing here
    ''' clears or checks one against another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class AccountModuleSettingsStructure
        Inherits Object
        
        Private accountsModuleEnabledField As Boolean
        
        ''' <summary>
        ''' XmlSerializer writes enum values by member name, not number, so renaming an enum member
        ''' changes the text sent. Reading a name the enum lacks raises an exception during
        ''' deserialization. Until set, the field holds the enum's zero value.
        ''' </summary>
        Private disbursementRuleField As eDisbursementRule
        
        Private accountsModuleStartDateField As Date
        
        Private accountsExportTypeField As eAccountsExportType
        
        Public Property AccountsModuleEnabled() As Boolean
            Get
                Return Me.accountsModuleEnabledField
            End Get
            Set
                Me.accountsModuleEnabledField = value
            End Set
        End Property
        
        Public Property DisbursementRule() As eDisbursementRule
            Get
                Return Me.disbursementRuleField
            End Get
            Set
                Me.disbursementRuleField = value
            End Set
        End Property
        
        Public Property AccountsModuleStartDate() As Date
            Get
                Return Me.accountsModuleStartDateField
            End Get
            Set
                Me.accountsModuleStartDateField = value
            End Set
        End Property
        
        Public Property AccountsExportType() As eAccountsExportType
            Get
                Return Me.accountsExportTypeField
            End Get
            Set
                Me.accountsExportTypeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Details used around voiding an invoice row: two integer IDs, two dates and three flags.
    ''' StatementDateStillOpen and IsVoid are stored flags, not worked out from StatementDate or
    ''' PropertyLastMonthEndDate, so they stay consistent only if whoever fills the object keeps
    ''' them so.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sBillPaymentVoidDetails
        Inherits Object
        
        Private invoiceRowIDField As Integer
        
        Private sentToOwnerAccountField As Boolean
        
        ''' <summary>
        ''' PropertyID is an ordinary integer with no link to InvoiceRowID here; an absent element
        ''' reads as 0, which the class does not treat as missing.
        ''' </summary>
        Private propertyIDField As Integer
        
        Private statementDateField As Date
        
        Private propertyLastMonthEndDateField As Date
        
        Private isVoidField As Boolean
        
        Private statementDateStillOpenField As Boolean
        
        Public Property InvoiceRowID() As Integer
            Get
                Return Me.invoiceRowIDField
            End Get
            Set
                Me.invoiceRowIDField = value
            End Set
        End Property
        
        Public Property SentToOwnerAccount() As Boolean
            Get
                Return Me.sentToOwnerAccountField
            End Get
            Set
                Me.sentToOwnerAccountField = value
            End Set
        End Property
        
        Public Property PropertyID() As Integer
            Get
                Return Me.propertyIDField
            End Get
            Set
                Me.propertyIDField = value
            End Set
        End Property
        
        Public Property StatementDate() As Date
            Get
                Return Me.statementDateField
            End Get
            Set
                Me.statementDateField = value
            End Set
        End Property
        
        Public Property PropertyLastMonthEndDate() As Date
            Get
                Return Me.propertyLastMonthEndDateField
            End Get
            Set
                Me.propertyLastMonthEndDateField = value
            End Set
        End Property
        
        Public Property IsVoid() As Boolean
            Get
                Return Me.isVoidField
            End Get
            Set
                Me.isVoidField = value
            End Set
        End Property
        
        Public Property StatementDateStillOpen() As Boolean
            Get
                Return Me.statementDateStillOpenField
            End Get
            Set
                Me.statementDateStillOpenField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a DataSet plus the date, integer ID and integer type recorded for the last
    ''' notification. The three markers are stored separately from the DataSet, so changing rows in
    ''' DS leaves them unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sGetNotifications
        Inherits Object
        
        Private dateLastNotificationField As Date
        
        Private dsField As System.Data.DataSet
        
        Private lastNotificationIDField As Integer
        
        Private lastNotficationTypeField As Integer
        
        Public Property DateLastNotification() As Date
            Get
                Return Me.dateLastNotificationField
            End Get
            Set
                Me.dateLastNotificationField = value
            End Set
        End Property
        
        Public Property DS() As System.Data.DataSet
            Get
                Return Me.dsField
            End Get
            Set
                Me.dsField = value
            End Set
        End Property
        
        Public Property LastNotificationID() As Integer
            Get
                Return Me.lastNotificationIDField
            End Get
            Set
                Me.lastNotificationIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' LastNotficationType is spelled this way in both field and property, and that spelling is
        ''' the XML element name; the service side must use the same spelling for the value to
        ''' arrive.
        ''' </summary>
        Public Property LastNotficationType() As Integer
            Get
                Return Me.lastNotficationTypeField
            End Get
            Set
                Me.lastNotficationTypeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A descriptive record for one property: ID, names, address and phone strings, counts, four
    ''' amenity Booleans, contact strings and a DataSet of images. Here Pool, Spa, GamesRoom and
    ''' GasFree are Boolean and Community and PropertyClass are String, while strucCylavioBooking
    ''' declares the same names as Integer, so values cannot be copied between the two without
    ''' conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucAdminPropertyDetails
        Inherits Object
        
        Private propertyIDField As Integer
        
        Private mCPropertyNameField As String
        
        Private villaAddressField As String
        
        Private villaPhoneField As String
        
        ''' <summary>
        ''' LBC, GC and AC are plain strings kept exactly as received; the class gives them no
        ''' format or length limit.
        ''' </summary>
        Private lBCField As String
        
        Private gcField As String
        
        Private acField As String
        
        ''' <summary>
        ''' Beds and Sleeps are whole numbers with no range check, so 0 or negative values are
        ''' stored and sent unchanged.
        ''' </summary>
        Private bedsField As Integer
        
        Private sleepsField As Integer
        
        ''' <summary>
        ''' Bathrooms is Decimal, not Integer, so a fractional count such as 2.5 round-trips
        ''' exactly, while Beds and Sleeps accept only whole numbers.
        ''' </summary>
        Private bathroomsField As Decimal
        
        Private communityField As String
        
        Private propertyClassField As String
        
        ''' <summary>
        ''' As value types these four Booleans are always written; False means the flag was set
        ''' False or never set, and the XML does not show which.
        ''' </summary>
        Private poolField As Boolean
        
        Private spaField As Boolean
        
        Private gamesRoomField As Boolean
        
        Private gasFreeField As Boolean
        
        Private mCNameField As String
        
        Private mCContactNameField As String
        
        Private mCTelephoneField As String
        
        Private mCEmailField As String
        
        Private dsImageListField As System.Data.DataSet
        
        Public Property PropertyID() As Integer
            Get
                Return Me.propertyIDField
            End Get
            Set
                Me.propertyIDField = value
            End Set
        End Property
        
        Public Property MCPropertyName() As String
            Get
                Return Me.mCPropertyNameField
            End Get
            Set
                Me.mCPropertyNameField = value
            End Set
        End Property
        
        Public Property VillaAddress() As String
            Get
                Return Me.villaAddressField
            End Get
            Set
                Me.villaAddressField = value
            End Set
        End Property
        
        Public Property VillaPhone() As String
            Get
                Return Me.villaPhoneField
            End Get
            Set
                Me.villaPhoneField = value
            End Set
        End Property
        
        Public Property LBC() As String
            Get
                Return Me.lBCField
            End Get
            Set
                Me.lBCField = value
            End Set
        End Property
        
        Public Property GC() As String
            Get
                Return Me.gcField
            End Get
            Set
                Me.gcField = value
            End Set
        End Property
        
        Public Property AC() As String
            Get
                Return Me.acField
            End Get
            Set
                Me.acField = value
            End Set
        End Property
        
        Public Property Beds() As Integer
            Get
                Return Me.bedsField
            End Get
            Set
                Me.bedsField = value
            End Set
        End Property
        
        Public Property Sleeps() As Integer
            Get
                Return Me.sleepsField
            End Get
            Set
                Me.sleepsField = value
            End Set
        End Property
        
        Public Property Bathrooms() As Decimal
            Get
                Return Me.bathroomsField
            End Get
            Set
                Me.bathroomsField = value
            End Set
        End Property
        
        Public Property Community() As String
            Get
                Return Me.communityField
            End Get
            Set
                Me.communityField = value
            End Set
        End Property
        
        Public Property PropertyClass() As String
            Get
                Return Me.propertyClassField
            End Get
            Set
                Me.propertyClassField = value
            End Set
        End Property
        
        Public Property Pool() As Boolean
            Get
                Return Me.poolField
            End Get
            Set
                Me.poolField = value
            End Set
        End Property
        
        Public Property Spa() As Boolean
            Get
                Return Me.spaField
            End Get
            Set
                Me.spaField = value
            End Set
        End Property
        
        Public Property GamesRoom() As Boolean
            Get
                Return Me.gamesRoomField
            End Get
            Set
                Me.gamesRoomField = value
            End Set
        End Property
        
        Public Property GasFree() As Boolean
            Get
                Return Me.gasFreeField
            End Get
            Set
                Me.gasFreeField = value
            End Set
        End Property
        
        Public Property MCName() As String
            Get
                Return Me.mCNameField
            End Get
            Set
                Me.mCNameField = value
            End Set
        End Property
        
        Public Property MCContactName() As String
            Get
                Return Me.mCContactNameField
            End Get
            Set
                Me.mCContactNameField = value
            End Set
        End Property
        
        Public Property MCTelephone() As String
            Get
                Return Me.mCTelephoneField
            End Get
            Set
                Me.mCTelephoneField = value
            End Set
        End Property
        
        Public Property MCEmail() As String
            Get
                Return Me.mCEmailField
            End Get
            Set
                Me.mCEmailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property name starts in lower case, so its element is dsImageList. XML names are
        ''' case-sensitive, so an element named DsImageList or DSImageList on the other side would
        ''' not fill it.
        ''' </summary>
        Public Property dsImageList() As System.Data.DataSet
            Get
                Return Me.dsImageListField
            End Get
            Set
                Me.dsImageListField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The fields of one booking: supplier reference and tour operator strings, dates, guest name
    ''' and count, bedrooms, property type, comments, integer codes for amenities, community and
    ''' class, two rates, and two further integer codes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucCylavioBooking
        Inherits Object
        
        ''' <summary>
        ''' SupplierRef and TourOp are free text; nothing here checks them against Supplier, which
        ''' is a separate integer.
        ''' </summary>
        Private supplierRefField As String
        
        Private tourOpField As String
        
        Private arrivalDateField As Date
        
        Private departureDateField As Date
        
        Private guestNameField As String
        
        ''' <summary>
        ''' NumGuests and Bedrooms have no bounds, and nothing compares NumGuests with any capacity
        ''' value, so 0 or a negative count passes through unchanged.
        ''' </summary>
        Private numGuestsField As Integer
        
        Private bedroomsField As Integer
        
        Private propertyTypeField As String
        
        Private commentsField As String
        
        ''' <summary>
        ''' Pool, Spa, GamesRoom and GasFree are Integer here, not Boolean, so values beyond 0 and 1
        ''' are accepted; the class does not define which numbers are allowed.
        ''' </summary>
        Private poolField As Integer
        
        Private spaField As Integer
        
        Private gamesRoomField As Integer
        
        Private gasFreeField As Integer
        
        ''' <summary>
        ''' Community and PropertyClass are integer codes in this class but strings in
        ''' strucAdminPropertyDetails, so any match between the two must go through a lookup outside
        ''' these classes.
        ''' </summary>
        Private communityField As Integer
        
        Private propertyClassField As Integer
        
        ''' <summary>
        ''' Rate and CRS_Rate are two stored Decimals, and neither is worked out from the other. A
        ''' new object has both at 0, the same as an explicit zero rate.
        ''' </summary>
        Private rateField As Decimal
        
        Private cRS_RateField As Decimal
        
        ''' <summary>
        ''' MCVisibility and Supplier are bare integers; an absent element reads as 0, and the class
        ''' gives that value no special meaning.
        ''' </summary>
        Private mCVisibilityField As Integer
        
        Private supplierField As Integer
        
        Public Property SupplierRef() As String
            Get
                Return Me.supplierRefField
            End Get
            Set
                Me.supplierRefField = value
            End Set
        End Property
        
        Public Property TourOp() As String
            Get
                Return Me.tourOpField
            End Get
            Set
                Me.tourOpField = value
            End Set
        End Property
        
        Public Property ArrivalDate() As Date
            Get
                Return Me.arrivalDateField
            End Get
            Set
                Me.arrivalDateField = value
            End Set
        End Property
        
        Public Property DepartureDate() As Date
            Get
                Return Me.departureDateField
            End Get
            Set
                Me.departureDateField = value
            End Set
        End Property
        
        Public Property GuestName() As String
            Get
                Return Me.guestNameField
            End Get
            Set
                Me.guestNameField = value
            End Set
        End Property
        
        Public Property NumGuests() As Integer
            Get
                Return Me.numGuestsField
            End Get
            Set
                Me.numGuestsField = value
            End Set
        End Property
        
        Public Property Bedrooms() As Integer
            Get
                Return Me.bedroomsField
            End Get
            Set
                Me.bedroomsField = value
            End Set
        End Property
        
        Public Property PropertyType() As String
            Get
                Return Me.propertyTypeField
            End Get
            Set
                Me.propertyTypeField = value
            End Set
        End Property
        
        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        Public Property Pool() As Integer
            Get
                Return Me.poolField
            End Get
            Set
                Me.poolField = value
            End Set
        End Property
        
        Public Property Spa() As Integer
            Get
                Return Me.spaField
            End Get
            Set
                Me.spaField = value
            End Set
        End Property
        
        Public Property GamesRoom() As Integer
            Get
                Return Me.gamesRoomField
            End Get
            Set
                Me.gamesRoomField = value
            End Set
        End Property
        
        Public Property GasFree() As Integer
            Get
                Return Me.gasFreeField
            End Get
            Set
                Me.gasFreeField = value
            End Set
        End Property
        
        Public Property Community() As Integer
            Get
                Return Me.communityField
            End Get
            Set
                Me.communityField = value
            End Set
        End Property
        
        Public Property PropertyClass() As Integer
            Get
                Return Me.propertyClassField
            End Get
            Set
                Me.propertyClassField = value
            End Set
        End Property
        
        Public Property Rate() As Decimal
            Get
                Return Me.rateField
            End Get
            Set
                Me.rateField = value
            End Set
        End Property
        
        Public Property CRS_Rate() As Decimal
            Get
                Return Me.cRS_RateField
            End Get
            Set
                Me.cRS_RateField = value
            End Set
        End Property
        
        Public Property MCVisibility() As Integer
            Get
                Return Me.mCVisibilityField
            End Get
            Set
                Me.mCVisibilityField = value
            End Set
        End Property
        
        Public Property Supplier() As Integer
            Get
                Return Me.supplierField
            End Get
            Set
                Me.supplierField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a string with a DataSet. Either can be Nothing after deserialization if its element
    ''' was missing, and no rule here makes one depend on the other, so callers should test both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucGetPropertiesAvailableForCylavioBookings
        Inherits Object
        
        Private returnStringField As String
        
        Private returnDSField As System.Data.DataSet
        
        Public Property ReturnString() As String
            Get
                Return Me.returnStringField
            End Get
            Set
                Me.returnStringField = value
            End Set
        End Property
        
        Public Property ReturnDS() As System.Data.DataSet
            Get
                Return Me.returnDSField
            End Get
            Set
                Me.returnDSField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a DataSet with an eSortType value. The class does not apply the sort type to the
    ''' tables; both are carried as they are.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucPropertySortOrderSettings
        Inherits Object
        
        Private dsField As System.Data.DataSet
        
        Private sortTypeField As eSortType
        
        ''' <summary>
        ''' This property is spelled ds in lower case, while sAddBookingSettings and
        ''' sGetNotifications use DS. Element names are case-sensitive, so XML written from one
        ''' shape will not fill the DataSet of the other.
        ''' </summary>
        Public Property ds() As System.Data.DataSet
            Get
                Return Me.dsField
            End Get
            Set
                Me.dsField = value
            End Set
        End Property
        
        Public Property SortType() As eSortType
            Get
                Return Me.sortTypeField
            End Get
            Set
                Me.sortTypeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a DataSet with one Decimal total tax rate. The rate is stored, not derived from the
    ''' rows, so editing the tables leaves PropertyTotalTaxRate unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class StrucGetBookedQuoteAdditionsForBooking
        Inherits Object
        
        Private dsField As System.Data.DataSet
        
        Private propertyTotalTaxRateField As Decimal
        
        Public Property ds() As System.Data.DataSet
            Get
                Return Me.dsField
            End Get
            Set
                Me.dsField = value
            End Set
        End Property
        
        Public Property PropertyTotalTaxRate() As Decimal
            Get
                Return Me.propertyTotalTaxRateField
            End Get
            Set
                Me.propertyTotalTaxRateField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a Decimal grand total, a breakdown as HTML text and a DataSet. All three are set
    ''' independently: GrandTotal is not summed from the DataSet rows nor parsed from the HTML, so
    ''' they agree only if the sender made them agree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucGetMandatoryAdditions
        Inherits Object
        
        Private grandTotalField As Decimal
        
        ''' <summary>
        ''' HTMLBreakDown is ordinary string content; as with the template markup, angle brackets
        ''' and ampersands are escaped on writing and restored on reading.
        ''' </summary>
        Private hTMLBreakDownField As String
        
        Private dsMandatoryAdditionsField As System.Data.DataSet
        
        Public Property GrandTotal() As Decimal
            Get
                Return Me.grandTotalField
            End Get
            Set
                Me.grandTotalField = value
            End Set
        End Property
        
        Public Property HTMLBreakDown() As String
            Get
                Return Me.hTMLBreakDownField
            End Get
            Set
                Me.hTMLBreakDownField = value
            End Set
        End Property
        
        Public Property dsMandatoryAdditions() As System.Data.DataSet
            Get
                Return Me.dsMandatoryAdditionsField
            End Get
            Set
                Me.dsMandatoryAdditionsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Four Decimal percentages. TotalTaxPercent is a stored value, not a sum: on a new object,
    ''' setting SalesTaxPercent to 6 and TouristTaxPercent to 5 leaves TotalTaxPercent at 0, not 11,
    ''' until it is set itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucPropertyTaxRates
        Inherits Object
        
        Private salesTaxPercentField As Decimal
        
        Private touristTaxPercentField As Decimal
        
        Private otherTaxPercentField As Decimal
        
        ''' <summary>
        ''' No code here checks that TotalTaxPercent equals the other three added together, and
        ''' there is no range check, so negative or very large values are carried as given.
        ''' </summary>
        Private totalTaxPercentField As Decimal
        
        Public Property SalesTaxPercent() As Decimal
            Get
                Return Me.salesTaxPercentField
            End Get
            Set
                Me.salesTaxPercentField = value
            End Set
        End Property
        
        Public Property TouristTaxPercent() As Decimal
            Get
                Return Me.touristTaxPercentField
            End Get
            Set
                Me.touristTaxPercentField = value
            End Set
        End Property
        
        Public Property OtherTaxPercent() As Decimal
            Get
                Return Me.otherTaxPercentField
            End Get
            Set
                Me.otherTaxPercentField = value
            End Set
        End Property
        
        Public Property TotalTaxPercent() As Decimal
            Get
                Return Me.totalTaxPercentField
            End Get
            Set
                Me.totalTaxPercentField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a DataSet of optional additions with a nested strucPropertyTaxRates. The nested object
    ''' is written as a child element holding its four percentages. If TaxDetails is Nothing the
    ''' element is left out and reads back as Nothing, so reading TaxDetails.TotalTaxPercent without
    ''' a check throws NullReferenceException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucGetOptionalQuoteAdditions
        Inherits Object
        
        Private dsOptionalQuoteAdditionsField As System.Data.DataSet
        
        Private taxDetailsField As strucPropertyTaxRates
        
        Public Property dsOptionalQuoteAdditions() As System.Data.DataSet
            Get
                Return Me.dsOptionalQuoteAdditionsField
            End Get
            Set
                Me.dsOptionalQuoteAdditionsField = value
            End Set
        End Property
        
        Public Property TaxDetails() As strucPropertyTaxRates
            Get
                Return Me.taxDetailsField
            End Get
            Set
                Me.taxDetailsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a Decimal price and two strings for status and further information. Nothing ties them
    ''' together; Price reads as 0 when its element is absent, just as for an explicit zero.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class StrucTwilio
        Inherits Object
        
        Private priceField As Decimal
        
        Private statusField As String
        
        Private moreInfoField As String
        
        Public Property Price() As Decimal
            Get
                Return Me.priceField
            End Get
            Set
                Me.priceField = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property MoreInfo() As String
            Get
                Return Me.moreInfoField
            End Get
            Set
                Me.moreInfoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A general pair of an integer ID and text. The class gives no meaning to particular ID
    ''' values; 0 comes back both when the element is absent and when it is sent as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class ReturnResult
        Inherits Object
        
        Private idField As Integer
        
        Private resultTextField As String
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property ResultText() As String
            Get
                Return Me.resultTextField
            End Get
            Set
                Me.resultTextField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result for one property's website view: front image and image URL strings, a nested
    ''' strucQuoteResults, overview text, XCO and YCO strings, a DataSet image list, and owner user
    ''' and property IDs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sGetWebsitePropertyDetailsResults
        Inherits Object
        
        Private frontImageField As String
        
        ''' <summary>
        ''' QuoteResults is a nested object written as its own child element with its public
        ''' properties. When it is Nothing the element is left out and reads back as Nothing, so
        ''' callers should test it before reaching into it.
        ''' </summary>
        Private quoteResultsField As strucQuoteResults
        
        Private overviewField As String
        
        ''' <summary>
        ''' XCO and YCO are strings, not numbers, so they are stored exactly as sent; any parsing
        ''' into numbers, and the culture used for the decimal separator, is up to the code that
        ''' reads them.
        ''' </summary>
        Private xCOField As String
        
        Private yCOField As String
        
        ''' <summary>
        ''' ImageList as a DataSet and ImageURL as a single string are separate members; neither is
        ''' filled from the other, so they can disagree.
        ''' </summary>
        Private imageListField As System.Data.DataSet
        
        Private imageURLField As String
        
        Private ownerUserIDField As Integer
        
        Private propertyIDField As Integer
        
        Public Property FrontImage() As String
            Get
                Return Me.frontImageField
            End Get
            Set
                Me.frontImageField = value
            End Set
        End Property
        
        Public Property QuoteResults() As strucQuoteResults
            Get
                Return Me.quoteResultsField
            End Get
            Set
                Me.quoteResultsField = value
            End Set
        End Property
        
        Public Property Overview() As String
            Get
                Return Me.overviewField
            End Get
            Set
                Me.overviewField = value
            End Set
        End Property
        
        Public Property XCO() As String
            Get
                Return Me.xCOField
            End Get
            Set
                Me.xCOField = value
            End Set
        End Property
        
        Public Property YCO() As String
            Get
                Return Me.yCOField
            End Get
            Set
                Me.yCOField = value
            End Set
        End Property
        
        Public Property ImageList() As System.Data.DataSet
            Get
                Return Me.imageListField
            End Get
            Set
                Me.imageListField = value
            End Set
        End Property
        
        Public Property ImageURL() As String
            Get
                Return Me.imageURLField
            End Get
            Set
                Me.imageURLField = value
            End Set
        End Property
        
        Public Property OwnerUserID() As Integer
            Get
                Return Me.ownerUserIDField
            End Get
            Set
                Me.ownerUserIDField = value
            End Set
        End Property
        
        Public Property PropertyID() As Integer
            Get
                Return Me.propertyIDField
            End Get
            Set
                Me.propertyIDField = value
            End Set
        End Property
    End Class
    
End Namespace
