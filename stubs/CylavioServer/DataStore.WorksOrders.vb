' Stands in for 001's web service: the tables of the WorksOrders job area.

Partial Public Class DataStore

    ''' <summary>
    ''' What the works orders, the cleaning schedule and the contacts read beyond the columns above:
    ''' a clean's booking, type, cost, status (Nothing pending, False in progress, True complete, as
    ''' a works order's Complete), time taken, whether it is scheduled with the cleaner and whether
    ''' charged to the owner account; the clean types; each contact's details, its category (5 is a
    ''' cleaner) and subcategory, with the category lists every account shares; the properties'
    ''' inventory check lists and default supplier accounts; the change history of works orders and
    ''' cleans and the logons.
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
        ' Whether the clean is charged to the owner account, or set aside never to be.
        Column(T, "InEscrow", GetType(Boolean), False)
        Column(T, "CleanIgnoreEscrow", GetType(Boolean), False)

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

        ' A property's inventory check list: the item (the owner's words), the company's comments
        ' and whether the item was found in order.
        T = Define("Inventory")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "InventoryItem", GetType(String), "")
        Column(T, "MCComments", GetType(String), "")
        Column(T, "ItemOK", GetType(Boolean), False)

        ' The change history the company's users leave (StatusCode Insert, Update or Delete, by the
        ' staff user StaffID at StatusDate), each row holding the works order or clean as it then
        ' was; and the account's logons.
        T = DefineAudit("WOAudit")
        Column(T, "WorksOrderID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "Description", GetType(String), "")
        Column(T, "DateFrom", GetType(Date))
        Column(T, "DateTo", GetType(Date))
        For Each Name As String In {"WOTimeTaken", "WOMileage", "WOEscrowCharge"}
            Column(T, Name, GetType(Decimal), 0D)
        Next
        Column(T, "WOVisibleToOwner", GetType(Boolean), False)
        Column(T, "AssignedTo", GetType(Integer), 0)
        Column(T, "Complete", GetType(Boolean))

        T = DefineAudit("CleansAudit")
        Column(T, "CleanID", GetType(Integer))
        Column(T, "BookingID", GetType(Integer), 0)
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "Description", GetType(String), "")
        Column(T, "CleanerID", GetType(Integer), 0)
        Column(T, "CleanType", GetType(Integer), 0)
        Column(T, "CleanDate", GetType(Date))

        T = Define("LogonAudit")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "StaffID", GetType(Integer), 0)
        Column(T, "LogonDate", GetType(Date))
        Column(T, "IPAddress", GetType(String), "")
        Column(T, "Description", GetType(String), "")
        Column(T, "Version", GetType(String), "")
        Column(T, "Application", GetType(String), "")

        ' -1 marks the account a supplier's bills for the property are charged to.
        T = Define("SecurePropertyDetails")
        Column(T, "DefaultAccount", GetType(Integer), 0)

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
    ''' Records a works order as it is after an Insert or Update, or before a Delete.
    ''' </summary>
    Public Sub AuditWorksOrder(ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StatusCode As String, ByVal W As DataRow)
        Dim A As DataRow = NewAudit("WOAudit", MCUserID, StaffID, StatusCode)
        A("WorksOrderID") = W("ID")
        A("Description") = W("Name")
        For Each Name As String In {"PropertyID", "DateFrom", "DateTo", "WOTimeTaken", "WOMileage", "WOEscrowCharge", "WOVisibleToOwner", "AssignedTo", "Complete"}
            A(Name) = W(Name)
        Next
        A.Table.Rows.Add(A)
    End Sub

    ''' <summary>
    ''' Records a clean as it is after an Update, or before a Delete.
    ''' </summary>
    Public Sub AuditClean(ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StatusCode As String, ByVal C As DataRow)
        Dim A As DataRow = NewAudit("CleansAudit", MCUserID, StaffID, StatusCode)
        A("CleanID") = C("ID")
        A("Description") = C("Comments")
        A("CleanDate") = C("Date")
        For Each Name As String In {"BookingID", "PropertyID", "CleanerID", "CleanType"}
            A(Name) = C(Name)
        Next
        A.Table.Rows.Add(A)
    End Sub

    ''' <summary>
    ''' Records a logon of an account (by its staff user of this password when it has SecureTrack)
    ''' from the desktop program, the web or the phone app.
    ''' </summary>
    Public Sub AuditLogon(ByVal User As DataRow, ByVal UserPassword As String, ByVal WebApp As Boolean, ByVal PhoneApp As Boolean, ByVal Version As String, ByVal IPAddress As String)
        Dim Staff As DataRow = Table("AccessControl").Rows.Cast(Of DataRow).FirstOrDefault(
            Function(S) CBool(User("EnableAccessControl")) AndAlso CInt(S("UserID")) = CInt(User("ID")) AndAlso CStr(S("UserPassword")) = If(UserPassword, ""))
        Dim Audit As DataTable = Table("LogonAudit")
        Dim A As DataRow = Audit.NewRow
        A("ID") = NewID(Audit)
        A("UserID") = User("ID")
        A("StaffID") = If(Staff Is Nothing, 0, Staff("AccessControlID"))
        A("LogonDate") = Date.Now
        A("IPAddress") = If(IPAddress, "")
        A("Description") = If(Staff Is Nothing, (CStr(User("FirstName")) & " " & CStr(User("LastName"))).Trim, Staff("Description"))
        A("Version") = If(Version, "")
        A("Application") = If(PhoneApp, "Phone", If(WebApp, "Web", "Desktop"))
        Audit.Rows.Add(A)
    End Sub

    ''' <summary>
    ''' The name of a company's staff user (SecureTrack), else of the account itself.
    ''' </summary>
    Public Function StaffNameOf(ByVal MCUserID As Integer, ByVal StaffID As Integer) As String
        Dim Staff As DataRow = Table("AccessControl").Rows.Cast(Of DataRow).FirstOrDefault(Function(S) CInt(S("AccessControlID")) = StaffID AndAlso CInt(S("UserID")) = MCUserID)
        If Staff IsNot Nothing Then Return CStr(Staff("Description"))
        Dim User As DataRow = UserByID(MCUserID)
        Return If(User Is Nothing, "", (CStr(User("FirstName")) & " " & CStr(User("LastName"))).Trim)
    End Function

    ''' <summary>
    ''' Removes the rows of every table that belong to a property (by its PropertyID column).
    ''' </summary>
    Public Sub DeletePropertyData(ByVal PropertyID As Integer)
        For Each T As DataTable In Data.Tables
            If T.TableName = "Properties" OrElse Not T.Columns.Contains("PropertyID") OrElse T.Columns("PropertyID").DataType IsNot GetType(Integer) Then Continue For
            For Each R As DataRow In T.Rows.Cast(Of DataRow).Where(Function(X) X.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(X("PropertyID")) AndAlso CInt(X("PropertyID")) = PropertyID).ToList
                R.Delete()
            Next
        Next
    End Sub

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
