' Stands in for the Cylavio web service: the operations of the change-tracking job area (the change
' history of bookings and owner-account entries) and GeoCode2, which stands in for the geocoder: it
' answers from the store's gazetteer, not from a map service.
Imports System.Xml.Serialization

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class sGeoCordinates
    Public Lat As String
    Public Lng As String
End Class

Partial Public Class CylavioService

#Region "Change tracking"

    ''' <summary>
    ''' The change history of the bookings (BookingID > 0: of that one, any date): StatusCode,
    ''' StatusDate, the staff user (Description), the account's Username and the booking as it then
    ''' was with its category's code.
    ''' </summary>
    Public Function GetBookingsAudit(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal BookingID As Integer) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("BookingsAudit", "ID:Int32 StatusCode:String StatusDate:DateTime Description:String Username:String BookingID:Int32 PropertyID:Int32 MCPropertyName:String " &
                                                                "Name:String MCCommission:Decimal DateFrom:DateTime DateTo:DateTime PoolHeat:Boolean Cancelled:Boolean BaseRentalAmount:Decimal " &
                                                                "BasePoolHeatAmount:Decimal BaseCleaningFeeAmount:Decimal BaseBookingFeeAmount:Decimal CategoryCode:String")
            For Each A As DataRow In AuditRows("BookingsAudit", MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, "BookingID", BookingID)
                Dim Category As DataRow = Store.BookingCategoryOf(CInt(A("BookingCategory")))
                Result.Rows.Add(A("ID"), A("StatusCode"), A("StatusDate"), Store.StaffNameOf(CInt(A("MCUserID")), CInt(A("StaffID"))), User("UserName"), A("BookingID"), A("PropertyID"), PropertyNameOf(CInt(A("PropertyID"))),
                                A("Name"), A("MCCommission"), A("DateFrom"), A("DateTo"), A("PoolHeat"), A("Cancelled"), A("BaseRentalAmount"),
                                A("BasePoolHeatAmount"), A("BaseCleaningFeeAmount"), A("BaseBookingFeeAmount"), If(Category Is Nothing, "", Category("Code")))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The change history of the owner-account entries (OA_ID > 0: of that one, any date):
    ''' StatusCode, StatusDate, StaffName and the entry as it then was with its category's name.
    ''' </summary>
    Public Function GetOwnerAccountAudit(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal OA_ID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("OwnerAccountAudit", "ID:Int32 StatusCode:String StatusDate:DateTime StaffName:String TransactionID:Int32 PropertyID:Int32 MCPropertyName:String " &
                                                                    "StatementDate:DateTime Category:String Description:String Credit:Decimal Debit:Decimal")
            For Each A As DataRow In AuditRows("OwnerAccountAudit", MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, "TransactionID", OA_ID)
                Result.Rows.Add(A("ID"), A("StatusCode"), A("StatusDate"), Store.StaffNameOf(CInt(A("MCUserID")), CInt(A("StaffID"))), A("TransactionID"), A("PropertyID"), PropertyNameOf(CInt(A("PropertyID"))),
                                A("StatementDate"), Store.EscrowCategoryName(CInt(A("Category"))), A("Description"), A("Credit"), A("Debit"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

#End Region

#Region "Co-ordinates"

    ''' <summary>
    ''' The latitude and longitude the gazetteer holds for an address; both blank when it holds none.
    ''' PropertyID is not used.
    ''' </summary>
    Public Function GeoCode2(ByVal UserName As String, ByVal Password As String, ByVal Addr As String, ByVal PropertyID As Integer) As sGeoCordinates
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(UserName, Password)
            Dim Entry As DataRow = Store.GazetteerEntry(Addr)
            If Entry Is Nothing Then Return New sGeoCordinates With {.Lat = "", .Lng = ""}
            Return New sGeoCordinates With {.Lat = CStr(Entry("Lat")), .Lng = CStr(Entry("Lng"))}
        End SyncLock
    End Function

#End Region

End Class
