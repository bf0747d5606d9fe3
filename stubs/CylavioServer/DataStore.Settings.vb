' Stands in for 001's web service: the tables of the Settings job area.

Partial Public Class DataStore

    ''' <summary>
    ''' Each management company's general settings and tax names, cleaning costs, booking
    ''' requirements, default booking categories (IDs), telephone
    ''' settings, its SuperSite agents, the CRS administrators and the addresses an account's logons may come from.
    ''' </summary>
    Private Sub CreateSettingsAreaTables()
        Dim T As DataTable

        T = Define("MCSettings")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "MinimumEscrowBalance", GetType(Decimal), 0D)
        Column(T, "SendOnlyBaseOwnerAmountToOwnerAccount", GetType(Boolean), False)
        For Each Name As String In {"OwnerStatementHeader", "OwnerStatementFooter", "GuestBookingConfirmationFooter"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "DefaultMCCommission", GetType(Decimal), 0D)
        Column(T, "DefaultCheckinTime", GetType(String), "16:00")
        Column(T, "DefaultCheckoutTime", GetType(String), "10:00")
        Column(T, "TaxReportsBasedOnDepartureDate", GetType(Boolean), False)
        Column(T, "CleaningChargeHourly", GetType(Boolean), False)
        Column(T, "CleaningChargeHourlyRate", GetType(Decimal), 0D)
        Column(T, "AllowOwnersToSeeOwnerBookingAmount", GetType(Boolean), False)
        Column(T, "DefaultCleaner", GetType(Integer), 0)
        ' What the company calls its three taxes; "" for a tax it doesn't charge.
        Column(T, "SalesTaxName", GetType(String), "Sales Tax")
        Column(T, "TouristTaxName", GetType(String), "Tourist Tax")
        Column(T, "OtherTaxName", GetType(String), "")

        T = Define("CleaningCosts")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "Bedrooms", GetType(Integer), 0)
        Column(T, "CleaningFee", GetType(Decimal), 0D)

        T = Define("BookingRequirements")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "Item", GetType(String), "")
        Column(T, "Code", GetType(String), "")

        T = Define("DefaultBookingCategories")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "DefaultOwnerBookingCat", GetType(Integer), 0)
        Column(T, "DefaultMCBookingCat", GetType(Integer), 0)
        Column(T, "DefaultOnlineBookingCat", GetType(Integer), 0)
        Column(T, "DefaultTOBookingCat", GetType(Integer), 0)

        T = Define("TwilioSettings")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "CleanerMustCallFromVilla", GetType(Boolean), False)
        Column(T, "WOMustCallFromVilla", GetType(Boolean), False)

        ' An account that administers the Cylavio Reservation Services (the CRS admin tabs), and one
        ' whose CRS was activated (offered the CRS reservations).
        T = Define("Users")
        Column(T, "CylavioBookingAdmin", GetType(Boolean), False)
        Column(T, "CylavioBookingsAllowed", GetType(Boolean), False)

        ' What the quick property setup edits beyond the columns above: PropertyTaxRateLocation is a
        ' TaxRegions ID, DefaultCleaner a contact's.
        T = Define("Properties")
        For Each Name As String In {"MCPropertyName", "BedroomConfiguration", "ArrivalDepartureDetails", "ExternalLink", "ExternalContactLink",
                                    "ExternalBookNowLink", "Currency"}
            Column(T, Name, GetType(String), "")
        Next
        For Each Name As String In {"Bedrooms", "Sleeps", "AOACategory", "PropertyClass", "CommunityID", "PropertyTaxRateLocation",
                                    "HP_CalendarRows", "HP_CalendarColumns", "DefaultCleaner"}
            Column(T, Name, GetType(Integer), 0)
        Next
        Column(T, "Bathrooms", GetType(Decimal), 0D)
        Column(T, "MC_CleaningFee", GetType(Decimal), 0D)
        Column(T, "MCOverrideEscrowAmount", GetType(Decimal), 0D)
        For Each Name As String In {"Pool", "Spa", "GamesRoom", "GasFree", "ShowOnMCWebsite", "HP_ShowQuoter", "HP_ShowRates", "HP_ShowAvailability",
                                    "MCAllowOwnerToEditDetails", "ForceClean", "MC_DoesTaxes", "MCOverrideEscrow", "AcceptCylavioBookings",
                                    "AcceptCRSDirectAgentBookings", "RentalCompliant", "MasterShowOnAgentWebsite"}
            Column(T, Name, GetType(Boolean), False)
        Next

        ' The SuperSite agents (accounts of their own) a company lets book its properties, with the
        ' company's terms for each.
        T = Define("SuperSiteAgents")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "AgentUserID", GetType(Integer))
        Column(T, "DateAdded", GetType(Date))
        Column(T, "SendPropertyDetailsEmailToAgents", GetType(Boolean), False)
        Column(T, "AgentViewOverride", GetType(Boolean), False)
        Column(T, "MCCommissionPercent", GetType(Decimal), 0D)
        Column(T, "BookingCategory", GetType(Integer), 0)

        T = Define("IPRestrictions")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "IPAddress", GetType(String), "")
    End Sub

    ''' <summary>
    ''' The rows of a table that belong to a company (MCUserID), in a table of the same name.
    ''' </summary>
    Public Function RowsOfCompany(ByVal TableName As String, ByVal MCUserID As Integer) As DataSet
        Dim Result As DataTable = Table(TableName).Clone
        For Each R As DataRow In Table(TableName).Rows
            If CInt(R("MCUserID")) = MCUserID Then Result.Rows.Add(R.ItemArray)
        Next
        Dim Ds As New DataSet
        Ds.Tables.Add(Result)
        Ds.AcceptChanges()
        Return Ds
    End Function

    ''' <summary>
    ''' Applies the added, changed and deleted rows of a company's list (found by ID; one the client
    ''' added earlier in the same visit has none there, and is found by its original values) to the
    ''' stored table; added rows get a new ID and the company. Columns the stored table lacks are ignored.
    ''' </summary>
    Public Sub SaveRowsOfCompany(ByVal TableName As String, ByVal MCUserID As Integer, ByVal Changes As DataTable, Optional ByVal CompanyColumn As String = "MCUserID")
        Dim T As DataTable = Table(TableName)
        For Each R As DataRow In Changes.Rows
            Select Case R.RowState
                Case DataRowState.Added
                    Dim Row As DataRow = T.NewRow
                    CopyValues(R, Row)
                    Row("ID") = NewID(T)
                    Row(CompanyColumn) = MCUserID
                    T.Rows.Add(Row)
                Case DataRowState.Modified, DataRowState.Deleted
                    Dim ID As Object = R("ID", DataRowVersion.Original)
                    Dim Row As DataRow = T.Select().FirstOrDefault(Function(S) CInt(S(CompanyColumn)) = MCUserID AndAlso If(IsDBNull(ID), SameValues(R, S), CInt(S("ID")) = CInt(ID)))
                    If Row Is Nothing Then Throw New Exception("There is no row with ID " & ID & " in " & TableName)
                    If R.RowState = DataRowState.Deleted Then
                        Row.Delete()
                    Else
                        CopyValues(R, Row)
                        Row(CompanyColumn) = MCUserID
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Copies the values of the columns both rows have, leaving the ID and null values alone.
    ''' </summary>
    Public Shared Sub CopyValues(ByVal Source As DataRow, ByVal Target As DataRow)
        For Each C As DataColumn In Source.Table.Columns
            If C.ColumnName = "ID" OrElse Not Target.Table.Columns.Contains(C.ColumnName) OrElse IsDBNull(Source(C)) Then Continue For
            Target(C.ColumnName) = Source(C)
        Next
    End Sub

    ''' <summary>
    ''' Whether the target holds the source's original values in the columns both rows have, leaving
    ''' the ID and null values alone.
    ''' </summary>
    Public Shared Function SameValues(ByVal Source As DataRow, ByVal Target As DataRow) As Boolean
        Return Source.Table.Columns.Cast(Of DataColumn).All(Function(C) C.ColumnName = "ID" OrElse Not Target.Table.Columns.Contains(C.ColumnName) OrElse
                                                                IsDBNull(Source(C, DataRowVersion.Original)) OrElse Source(C, DataRowVersion.Original) = Target(C.ColumnName))
    End Function

End Class
