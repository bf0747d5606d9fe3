' Stands in for 001's web service: the tables of the BookingsSchedule job area.

Partial Public Class DataStore

    ''' <summary>
    ''' What the bookings schedule, the bookings list and the dashboard read beyond the columns
    ''' above: when a booking was cancelled, its type (0 own, 1 agent, 2 outbound), the tour
    ''' operator's payment and the tax report date; a property's supplier and AOA flags and AOA
    ''' category; the companies' AOA categories; which companies let another company see their
    ''' schedule (MCScheduleAccess: MCUserID shows its schedule to AuthorisedUserID).
    ''' </summary>
    Private Sub CreateBookingsScheduleAreaTables()
        Dim T As DataTable

        T = Define("Bookings")
        Column(T, "DateCancelled", GetType(Date))
        Column(T, "BookingType", GetType(Integer), 0)
        Column(T, "PaidByTO", GetType(Boolean), False)
        Column(T, "TaxReportDate", GetType(Date))

        T = Define("Properties")
        Column(T, "SupplierProperty", GetType(Boolean), False)
        Column(T, "AOAProperty", GetType(Boolean), False)
        Column(T, "AOACategory", GetType(Integer), 0)

        T = Define("AOACategories")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "Description", GetType(String), "")
        Column(T, "Rank", GetType(Integer), 0)

        T = Define("MCScheduleAccess")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "AuthorisedUserID", GetType(Integer))
    End Sub

    ''' <summary>
    ''' The booking category of an ID, or Nothing.
    ''' </summary>
    Public Function BookingCategoryOf(ByVal ID As Integer) As DataRow
        Return Table("BookingCategories").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = ID)
    End Function

    ''' <summary>
    ''' A company's AOA category of an ID, or Nothing.
    ''' </summary>
    Public Function AOACategoryOf(ByVal MCUserID As Integer, ByVal ID As Integer) As DataRow
        Return Table("AOACategories").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = ID AndAlso CInt(C("MCUserID")) = MCUserID)
    End Function

    ''' <summary>
    ''' The bookings (no quotes) of the properties an account sees, each with its property.
    ''' </summary>
    Public Function RealBookingsOf(ByVal UserID As Integer) As List(Of KeyValuePair(Of DataRow, DataRow))
        Return BookingsOf(UserID).Where(Function(X) Not CBool(X.Key("IsQuote"))).ToList
    End Function

End Class
