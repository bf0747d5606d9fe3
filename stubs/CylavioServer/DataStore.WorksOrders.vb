' Stands in for 001's web service: the tables of the WorksOrders job area.

Partial Public Class DataStore

    ''' <summary>
    ''' What the works orders, the cleaning schedule and the contacts read beyond the columns above:
    ''' a clean's booking, type, cost, status (Nothing pending, False in progress, True complete, as
    ''' a works order's Complete), time taken and whether it is scheduled with the cleaner; the clean
    ''' types; each contact's details, its category (5 is a cleaner) and subcategory, with the
    ''' category lists every account shares.
    ''' </summary>
    Private Sub CreateWorksOrdersAreaTables()
        Dim T As DataTable

        T = Define("Cleans")
        Column(T, "BookingID", GetType(Integer), 0)
        Column(T, "CleanType", GetType(Integer), 1)
        Column(T, "CleanCost", GetType(Decimal), 0D)
        Column(T, "IsComplete", GetType(Boolean))
        Column(T, "WOTimeTaken", GetType(Decimal), 0D)
        Column(T, "ScheduledWithCleaner", GetType(Boolean), False)

        T = Define("CleanTypes")
        Column(T, "ID", GetType(Integer))
        Column(T, "CleanType", GetType(String), "")
        If T.Rows.Count = 0 Then
            For Each Name As String In {"Departure Clean", "Mid Stay Clean", "Arrival Clean", "Deep Clean"}
                T.Rows.Add(T.Rows.Count + 1, Name)
            Next
        End If

        ' StaffMember and IncludeInDirectory are -1 or 0 as the client's check boxes give them; a
        ' vendor (the client's AllowPayments) is the Vendor column.
        T = Define("Contacts")
        For Each Name As String In {"Title", "JobTitle", "EmailAddress2", "Telephone2", "Fax", "CheckPayableTo", "Address", "Notes", "MemberPassword"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "Category", GetType(Integer), 1)
        Column(T, "Subcategory", GetType(Integer), 1)
        Column(T, "StaffMember", GetType(Integer), 0)
        Column(T, "IncludeInDirectory", GetType(Integer), 0)
        Column(T, "BookingAgent", GetType(Boolean), False)
        Column(T, "ShowAddressInPortal", GetType(Boolean), False)

        T = Define("ContactCategories")
        Column(T, "ID", GetType(Integer))
        Column(T, "CategoryName", GetType(String), "")
        If T.Rows.Count = 0 Then
            For Each Name As String In {"General", "Owner", "Supplier", "Staff", "Cleaner", "Agent"}
                T.Rows.Add(T.Rows.Count + 1, Name)
            Next
        End If

        T = Define("ContactSubCategories")
        Column(T, "ID", GetType(Integer))
        Column(T, "ContactCategoryID", GetType(Integer))
        Column(T, "SubCategoryName", GetType(String), "")
        If T.Rows.Count = 0 Then
            For Each C As DataRow In Table("ContactCategories").Rows
                T.Rows.Add(T.Rows.Count + 1, C("ID"), "General")
            Next
        End If
    End Sub

    ''' <summary>
    ''' The contact category of a cleaner.
    ''' </summary>
    Public Const CleanerCategory As Integer = 5

    ''' <summary>
    ''' A contact of the company, or Nothing.
    ''' </summary>
    Public Function ContactOf(ByVal MCUserID As Integer, ByVal ContactID As Integer) As DataRow
        Return Table("Contacts").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) C.RowState <> DataRowState.Deleted AndAlso CInt(C("ID")) = ContactID AndAlso CInt(C("MCUserID")) = MCUserID)
    End Function

    ''' <summary>
    ''' Unassigns the cleans of a contact that is no longer a cleaner.
    ''' </summary>
    Public Sub UnassignCleans(ByVal ContactID As Integer)
        For Each C As DataRow In Table("Cleans").Rows
            If C.RowState <> DataRowState.Deleted AndAlso CInt(C("CleanerID")) = ContactID Then
                C("CleanerID") = 0
                C("Cleaner") = ""
            End If
        Next
    End Sub

End Class
