' Stands in for 001's web service: the tables of the change-tracking job area, the account settings
' the logon carries and, in place of the geocoder the service asks for a property's co-ordinates, a
' stored gazetteer (only the addresses it holds have co-ordinates).

Partial Public Class DataStore

    ''' <summary>
    ''' The change history the company's users leave of the bookings and owner-account entries
    ''' (StatusCode Insert, Update or Delete, by the staff user StaffID at StatusDate), each row
    ''' holding the booking or entry as it then was; the account settings (not licences) the logon
    ''' carries; the gazetteer of addresses with their latitude and longitude.
    ''' </summary>
    Private Sub CreateChangeTrackingAreaTables()
        Dim T As DataTable

        T = DefineAudit("BookingsAudit")
        Column(T, "BookingID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "Name", GetType(String), "")
        Column(T, "DateFrom", GetType(Date))
        Column(T, "DateTo", GetType(Date))
        Column(T, "PoolHeat", GetType(Boolean), False)
        Column(T, "Cancelled", GetType(Boolean), False)
        Column(T, "BookingCategory", GetType(Integer), 0)
        For Each Name As String In BookingAuditAmounts
            Column(T, Name, GetType(Decimal), 0D)
        Next

        T = DefineAudit("OwnerAccountAudit")
        Column(T, "TransactionID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "StatementDate", GetType(Date))
        Column(T, "Category", GetType(Integer), 0)
        Column(T, "Description", GetType(String), "")
        Column(T, "Credit", GetType(Decimal), 0D)
        Column(T, "Debit", GetType(Decimal), 0D)

        T = Define("Users")
        For Each Name As String In AccountSettings
            Column(T, Name, GetType(Boolean), False)
        Next

        T = Define("Gazetteer")
        Column(T, "Address", GetType(String), "")
        Column(T, "Lat", GetType(String), "")
        Column(T, "Lng", GetType(String), "")
    End Sub

    Private Shared ReadOnly BookingAuditAmounts() As String = {"MCCommission", "BaseRentalAmount", "BasePoolHeatAmount", "BaseCleaningFeeAmount", "BaseBookingFeeAmount"}

    ''' <summary>
    ''' The account's settings of SecureUsers, columns of Users by the same names.
    ''' </summary>
    Private Shared ReadOnly AccountSettings() As String = {"EnableAuditing", "ShowOldAgentModule", "IsCylavioAdmin", "RentalExchangeEnabled", "AOAEnabed"}

    ''' <summary>
    ''' A change-history table: each row's ID, the company (MCUserID), the staff user (StaffID), what
    ''' was done (StatusCode Insert, Update or Delete) and when (StatusDate).
    ''' </summary>
    Private Function DefineAudit(ByVal Name As String) As DataTable
        Dim T As DataTable = Define(Name)
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "StaffID", GetType(Integer), 0)
        Column(T, "StatusCode", GetType(String), "")
        Column(T, "StatusDate", GetType(Date))
        Return T
    End Function

    ''' <summary>
    ''' A new row, not yet added, of a change-history table: who did what, now.
    ''' </summary>
    Private Function NewAudit(ByVal TableName As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StatusCode As String) As DataRow
        Dim Audit As DataTable = Table(TableName)
        Dim A As DataRow = Audit.NewRow
        A("ID") = NewID(Audit)
        A("MCUserID") = MCUserID
        A("StaffID") = StaffID
        A("StatusCode") = StatusCode
        A("StatusDate") = Date.Now
        Return A
    End Function

    ''' <summary>
    ''' Records a booking as it is after an Insert or Update, or before a Delete.
    ''' </summary>
    Public Sub AuditBooking(ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StatusCode As String, ByVal B As DataRow)
        Dim A As DataRow = NewAudit("BookingsAudit", MCUserID, StaffID, StatusCode)
        A("BookingID") = B("ID")
        For Each Name As String In {"PropertyID", "Name", "DateFrom", "DateTo", "PoolHeat", "Cancelled", "BookingCategory"}.Concat(BookingAuditAmounts)
            A(Name) = B(Name)
        Next
        A.Table.Rows.Add(A)
    End Sub

    ''' <summary>
    ''' Records an owner-account entry as it is after an Insert or Update, or before a Delete, and
    ''' gives the entry back.
    ''' </summary>
    Public Function AuditOwnerAccount(ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StatusCode As String, ByVal E As DataRow) As DataRow
        Dim A As DataRow = NewAudit("OwnerAccountAudit", MCUserID, StaffID, StatusCode)
        A("TransactionID") = E("ID")
        For Each Name As String In {"PropertyID", "StatementDate", "Category", "Description", "Credit", "Debit"}
            A(Name) = E(Name)
        Next
        A.Table.Rows.Add(A)
        Return E
    End Function

    ''' <summary>
    ''' Sets the account's settings in its logon reply.
    ''' </summary>
    Public Sub SetAccountSettings(ByVal U As SecureUsers, ByVal R As DataRow)
        For Each Name As String In AccountSettings
            GetType(SecureUsers).GetField(Name).SetValue(U, CBool(R(Name)))
        Next
    End Sub

    ''' <summary>
    ''' The gazetteer's entry of an address, or Nothing: the parts between its commas are compared
    ''' trimmed and in any case, blank ones left out ("1 Beach Road,,Sunville" is "1 beach road, sunville").
    ''' </summary>
    Public Function GazetteerEntry(ByVal Address As String) As DataRow
        Dim Key As String = AddressKey(Address)
        Return Table("Gazetteer").Rows.Cast(Of DataRow).FirstOrDefault(Function(G) Key <> "" AndAlso AddressKey(CStr(G("Address"))) = Key)
    End Function

    Private Shared Function AddressKey(ByVal Address As String) As String
        Return String.Join(", ", If(Address, "").Split(","c).Select(Function(P) P.Trim.ToLowerInvariant).Where(Function(P) P <> ""))
    End Function

End Class
