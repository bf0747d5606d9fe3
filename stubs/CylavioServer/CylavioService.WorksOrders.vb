' Stands in for the Cylavio web service: the operations of the WorksOrders job area (works orders,
' the cleaning schedule and the contacts).

Partial Public Class CylavioService

#Region "Works orders"

    ''' <summary>
    ''' The company's contacts a works order can be given to: its staff members, vendors and
    ''' cleaners (ID, FileAs, StaffMember and AllowPayments -1 or 0, IsStaffMember, EmailAddress), by
    ''' FileAs.
    ''' </summary>
    Public Function GetStaffMembers(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("StaffMembers", "ID:Int32 FileAs:String StaffMember:Int32 IsStaffMember:Boolean AllowPayments:Int32 EmailAddress:String")
            For Each C As DataRow In Store.Table("Contacts").Rows.Cast(Of DataRow).Where(
                Function(R) CInt(R("MCUserID")) = MCUserID AndAlso (CInt(R("StaffMember")) <> 0 OrElse CBool(R("Vendor")) OrElse CInt(R("Category")) = DataStore.CleanerCategory)).
                OrderBy(Function(R) CStr(R("FileAs")))
                Result.Rows.Add(C("ID"), C("FileAs"), C("StaffMember"), CInt(C("StaffMember")) <> 0, If(CBool(C("Vendor")), -1, 0), C("EmailAddress"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a works order to a property the account sees and gives its ID; 0 when the property is
    ''' not one of them. Complete -1 leaves it pending, 0 in progress, else complete; VisibleToOwner
    ''' is -1 or 0.
    ''' </summary>
    Public Function AddWorksOrder(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal Subject As String, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal OwnerComments As String, ByVal MCComments As String, ByVal Complete As Integer, ByVal VisibleToOwner As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If Not Store.PropertiesOf(UserID).Any(Function(P) CInt(P("ID")) = PropertyID) Then Return 0
            Dim Orders As DataTable = Store.Table("WorksOrders")
            Dim W As DataRow = Orders.NewRow
            W("ID") = Store.NewID(Orders)
            W("PropertyID") = PropertyID
            W("Name") = If(Subject, "")
            W("DateFrom") = DateFrom
            W("DateTo") = If(DateTo < DateFrom, DateFrom, DateTo)
            W("Comments") = If(OwnerComments, "")
            W("MCComments") = If(MCComments, "")
            W("Complete") = If(Complete = -1, CObj(DBNull.Value), Complete <> 0)
            W("WOVisibleToOwner") = VisibleToOwner <> 0
            W("DateAdded") = Date.Now
            Orders.Rows.Add(W)
            Store.Save()
            Return CInt(W("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' The columns of a works order the company edits in its list (IsComplete and Subject aside);
    ''' an owner edits only Comments.
    ''' </summary>
    Private Shared ReadOnly WorksOrderColumns() As String = {"DateFrom", "DateTo", "Comments", "MCComments", "WOEscrowCharge", "InEscrow", "WOEscrowCategory",
        "WOMileage", "WOTimeTaken", "CleanerContactID", "AssignedTo", "WOVisibleToOwner", "WOCostPrice", "WOSalesTaxAmount", "WOSalesTaxDate", "WONoCharge"}

    ''' <summary>
    ''' Applies the changed and deleted rows of the works orders GetWorksOrders gave, on the
    ''' properties the account sees (in OwnerMode only the comments of those shown to the owner).
    ''' "" when saved, else what is wrong (and nothing is saved).
    ''' </summary>
    Public Function SaveWorksOrders(ByVal DS As DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal Username As String, ByVal Password As String, ByVal OwnerMode As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If DS Is Nothing OrElse DS.Tables.Count = 0 Then Return ""
            Dim PropertyIDs As New HashSet(Of Integer)(Store.PropertiesOf(MCUserID).Select(Function(P) CInt(P("ID"))))
            Dim Stored = Function(R As DataRow) Store.Table("WorksOrders").Rows.Cast(Of DataRow).FirstOrDefault(
                             Function(W) W.RowState <> DataRowState.Deleted AndAlso CInt(W("ID")) = CInt(R("ID", If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current))) AndAlso
                                         PropertyIDs.Contains(CInt(W("PropertyID"))) AndAlso (Not OwnerMode OrElse CBool(W("WOVisibleToOwner"))))

            For Each R As DataRow In DS.Tables(0).Rows
                Select Case R.RowState
                    Case DataRowState.Added
                        Return "A works order is added with AddWorksOrder."
                    Case DataRowState.Deleted
                        If OwnerMode Then Return "An owner can not delete a works order."
                        If Stored(R) Is Nothing Then Return "There is no works order with ID " & CInt(R("ID", DataRowVersion.Original))
                    Case DataRowState.Modified
                        If Stored(R) Is Nothing Then Return "There is no works order with ID " & CInt(R("ID"))
                        If Not OwnerMode Then
                            If IsDBNull(R("DateFrom")) Then Return "Works order " & CInt(R("ID")) & " has no start date."
                            If R.Table.Columns.Contains("DateTo") AndAlso Not IsDBNull(R("DateTo")) AndAlso CDate(R("DateTo")) < CDate(R("DateFrom")) Then Return "Works order " & CInt(R("ID")) & " ends before it starts."
                        End If
                End Select
            Next

            For Each R As DataRow In DS.Tables(0).Rows
                If R.RowState = DataRowState.Deleted Then
                    Stored(R).Delete()
                    Continue For
                End If
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim W As DataRow = Stored(R)
                If OwnerMode Then
                    If R.Table.Columns.Contains("Comments") Then W("Comments") = If(IsDBNull(R("Comments")), "", R("Comments"))
                    Continue For
                End If
                If R.Table.Columns.Contains("IsComplete") Then W("Complete") = R("IsComplete")
                If R.Table.Columns.Contains("Subject") Then W("Name") = If(IsDBNull(R("Subject")), "", R("Subject"))
                For Each Name As String In WorksOrderColumns
                    If Not R.Table.Columns.Contains(Name) Then Continue For
                    Dim C As DataColumn = W.Table.Columns(Name)
                    W(Name) = If(IsDBNull(R(Name)) AndAlso C.DataType IsNot GetType(Date), C.DefaultValue, R(Name))
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes a works order of a property the account sees. "" when deleted, else what is wrong.
    ''' </summary>
    Public Function DeleteWorksOrder(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal WoDueDate As Date, ByVal WorksOrderID As Integer, ByVal WoSubject As String) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            If Not Store.PropertiesOf(UserID).Any(Function(P) CInt(P("ID")) = PropertyID) Then Return "There is no property with ID " & PropertyID
            Dim W As DataRow = Store.Table("WorksOrders").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = WorksOrderID AndAlso CInt(R("PropertyID")) = PropertyID)
            If W Is Nothing Then Return "There is no works order with ID " & WorksOrderID
            W.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Cleaning schedule"

    ''' <summary>
    ''' The cleans of the company's properties dated from StartDate to EndDate (CleanerID > 0: that
    ''' cleaner's; BID > 0: that booking's), by date and property (table Cleans). Each comes with
    ''' the booking departing before it (GuestName, DateFrom, DateTo, PreviousBookingCategory), the
    ''' property's next arrival on or after it (NextBookingArriveDate, NextBookingCategory with its
    ''' Color and TextColor, NextBookingLBC) and BackToBack when that arrival is on the clean's day.
    ''' </summary>
    Public Function GetCleans(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer, ByVal BID As Integer, ByVal WebVersion As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Bookings As List(Of DataRow) = Store.BookingsOf(MCUserID).Select(Function(X) X.Key).Where(Function(B) Not CBool(B("Cancelled")) AndAlso Not CBool(B("IsQuote"))).ToList
            Dim Result As DataTable = NewTable("Cleans", "CleanID:Int32 PropertyID:Int32 BookingID:Int32 MCPropertyName:String Community:String GuestName:String DateFrom:DateTime DateTo:DateTime " &
                                                         "PreviousBookingCategory:String CleanDate:DateTime CleanerID:Int32 FileAs:String CleanType:Int32 CleanCost:Decimal CleanComments:String " &
                                                         "IsComplete:Boolean WOTimeTaken:Decimal ScheduledWithCleaner:Boolean BackToBack:Boolean NextBookingArriveDate:DateTime " &
                                                         "NextBookingCategory:String NextBookingLBC:String Color:Int32 TextColor:Int32")
            Dim Cleans = Store.Table("Cleans").Rows.Cast(Of DataRow).Where(
                Function(C) Properties.ContainsKey(CInt(C("PropertyID"))) AndAlso InRange(C("Date"), StartDate, EndDate) AndAlso
                            (CleanerID <= 0 OrElse CInt(C("CleanerID")) = CleanerID) AndAlso (BID <= 0 OrElse CInt(C("BookingID")) = BID))
            For Each C As DataRow In Cleans.OrderBy(Function(R) CDate(R("Date"))).ThenBy(Function(R) Store.NameOfProperty(Properties(CInt(R("PropertyID"))))).ThenBy(Function(R) CInt(R("ID")))
                Dim P As DataRow = Properties(CInt(C("PropertyID")))
                Dim CleanDate As Date = CDate(C("Date")).Date
                Dim Departing As DataRow = Bookings.FirstOrDefault(Function(B) CInt(B("ID")) = CInt(C("BookingID")))
                Dim NextBooking As DataRow = Bookings.Where(Function(B) CInt(B("PropertyID")) = CInt(P("ID")) AndAlso B IsNot Departing AndAlso CDate(B("DateFrom")).Date >= CleanDate).
                                                      OrderBy(Function(B) CDate(B("DateFrom"))).FirstOrDefault
                Dim Cleaner As DataRow = Store.ContactOf(MCUserID, CInt(C("CleanerID")))
                Dim Row As DataRow = Result.NewRow
                Row("CleanID") = C("ID")
                Row("PropertyID") = P("ID")
                Row("BookingID") = C("BookingID")
                Row("MCPropertyName") = Store.NameOfProperty(P)
                Row("Community") = Store.LookupName("Communities", "Community", CInt(P("CommunityID")))
                Row("GuestName") = If(Departing Is Nothing, C("GuestName"), Departing("Name"))
                If Departing IsNot Nothing Then
                    Row("DateFrom") = Departing("DateFrom")
                    Row("DateTo") = Departing("DateTo")
                    Row("PreviousBookingCategory") = BookingCategoryName(Departing)
                End If
                Row("CleanDate") = C("Date")
                Row("CleanerID") = C("CleanerID")
                Row("FileAs") = If(Cleaner Is Nothing, "", Cleaner("FileAs"))
                Row("CleanType") = C("CleanType")
                Row("CleanCost") = C("CleanCost")
                Row("CleanComments") = C("Comments")
                Row("IsComplete") = C("IsComplete")
                Row("WOTimeTaken") = C("WOTimeTaken")
                Row("ScheduledWithCleaner") = C("ScheduledWithCleaner")
                Row("BackToBack") = NextBooking IsNot Nothing AndAlso CDate(NextBooking("DateFrom")).Date = CleanDate
                Row("Color") = &HFFFFFFFF
                Row("TextColor") = &HFF000000
                If NextBooking IsNot Nothing Then
                    Row("NextBookingArriveDate") = NextBooking("DateFrom")
                    Row("NextBookingCategory") = BookingCategoryName(NextBooking)
                    Row("NextBookingLBC") = NextBooking("LBC")
                    Dim Category As DataRow = Store.BookingCategoryOf(CInt(NextBooking("BookingCategory")))
                    If Category IsNot Nothing Then Row("Color") = CInt(Category("Color")) Or &HFF000000
                End If
                Result.Rows.Add(Row)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    Private Function BookingCategoryName(ByVal B As DataRow) As String
        Dim Category As DataRow = Store.BookingCategoryOf(CInt(B("BookingCategory")))
        Return If(Category Is Nothing, "", CStr(Category("Description")))
    End Function

    ''' <summary>
    ''' The company's cleaners: its contacts of the cleaner category (table Cleaners: ID, FileAs,
    ''' EmailAddress, Telephone1), by FileAs.
    ''' </summary>
    Public Function GetCleaners(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Dim Result As DataTable = NewTable("Cleaners", "ID:Int32 FileAs:String EmailAddress:String Telephone1:String")
            For Each C As DataRow In Store.Table("Contacts").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = MCUserID AndAlso CInt(R("Category")) = DataStore.CleanerCategory).
                                     OrderBy(Function(R) CStr(R("FileAs")))
                Result.Rows.Add(C("ID"), C("FileAs"), C("EmailAddress"), C("Telephone1"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The kinds of clean (table CleanTypes: ID, CleanType).
    ''' </summary>
    Public Function GetCleanTypes() As DataSet
        SyncLock Store.Lock
            Return Pack(Store.Table("CleanTypes").Copy)
        End SyncLock
    End Function

    ''' <summary>
    ''' Applies the changed and deleted rows of the cleans GetCleans gave: date, cleaner (one of the
    ''' company's cleaners, or 0), type, cost, comments, status, time taken and whether scheduled
    ''' with the cleaner. "" when saved, else what is wrong (and nothing is saved).
    ''' </summary>
    Public Function SaveCleans(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal dst As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dst Is Nothing OrElse dst.Tables.Count = 0 Then Return ""
            Dim PropertyIDs As New HashSet(Of Integer)(Store.PropertiesOf(MCUserID).Select(Function(P) CInt(P("ID"))))
            Dim CleanIDOf = Function(R As DataRow) CInt(R("CleanID", If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)))
            Dim Stored = Function(R As DataRow) Store.Table("Cleans").Rows.Cast(Of DataRow).FirstOrDefault(
                             Function(C) C.RowState <> DataRowState.Deleted AndAlso CInt(C("ID")) = CleanIDOf(R) AndAlso PropertyIDs.Contains(CInt(C("PropertyID"))))
            Dim Has = Function(R As DataRow, Name As String) R.Table.Columns.Contains(Name)

            For Each R As DataRow In dst.Tables(0).Rows
                Select Case R.RowState
                    Case DataRowState.Added
                        Return "A clean is added to a booking with AddClean."
                    Case DataRowState.Deleted, DataRowState.Modified
                        If Stored(R) Is Nothing Then Return "There is no clean with ID " & CleanIDOf(R)
                        If R.RowState = DataRowState.Deleted Then Continue For
                        If Has(R, "CleanDate") AndAlso IsDBNull(R("CleanDate")) Then Return "Clean " & CleanIDOf(R) & " has no date."
                        If Has(R, "CleanerID") AndAlso Not IsDBNull(R("CleanerID")) AndAlso CInt(R("CleanerID")) > 0 Then
                            Dim Cleaner As DataRow = Store.ContactOf(MCUserID, CInt(R("CleanerID")))
                            If Cleaner Is Nothing OrElse CInt(Cleaner("Category")) <> DataStore.CleanerCategory Then Return "There is no cleaner with ID " & CInt(R("CleanerID"))
                        End If
                End Select
            Next

            For Each R As DataRow In dst.Tables(0).Rows
                If R.RowState = DataRowState.Deleted Then
                    Stored(R).Delete()
                    Continue For
                End If
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim C As DataRow = Stored(R)
                If Has(R, "CleanDate") Then C("Date") = R("CleanDate")
                If Has(R, "CleanerID") Then
                    Dim Cleaner As DataRow = If(IsDBNull(R("CleanerID")), Nothing, Store.ContactOf(MCUserID, CInt(R("CleanerID"))))
                    C("CleanerID") = If(Cleaner Is Nothing, 0, Cleaner("ID"))
                    C("Cleaner") = If(Cleaner Is Nothing, "", Cleaner("FileAs"))
                End If
                If Has(R, "CleanType") AndAlso Not IsDBNull(R("CleanType")) Then C("CleanType") = R("CleanType")
                If Has(R, "CleanCost") Then C("CleanCost") = If(IsDBNull(R("CleanCost")), 0D, R("CleanCost"))
                If Has(R, "CleanComments") Then C("Comments") = If(IsDBNull(R("CleanComments")), "", R("CleanComments"))
                If Has(R, "IsComplete") Then C("IsComplete") = R("IsComplete")
                If Has(R, "WOTimeTaken") Then C("WOTimeTaken") = If(IsDBNull(R("WOTimeTaken")), 0D, R("WOTimeTaken"))
                If Has(R, "ScheduledWithCleaner") AndAlso Not IsDBNull(R("ScheduledWithCleaner")) Then C("ScheduledWithCleaner") = R("ScheduledWithCleaner")
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Contacts"

    ''' <summary>
    ''' The company's contacts (ContactType > 0: of that category), by FileAs, with AllowPayments
    ''' -1 for a vendor; and the category lists contactcategories (ID, CategoryName) and
    ''' ContactSubCategories (ID, ContactCategoryID, SubCategoryName).
    ''' </summary>
    Public Function GetContacts(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactType As Integer, ByVal WebApp As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Contacts As DataTable = Store.Table("Contacts").Clone
            Contacts.TableName = "Contacts"
            Contacts.Columns.Add("AllowPayments", GetType(Integer))
            For Each C As DataRow In Store.Table("Contacts").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = MCUserID AndAlso (ContactType <= 0 OrElse CInt(R("Category")) = ContactType)).
                                     OrderBy(Function(R) CStr(R("FileAs")))
                Contacts.Rows.Add(C.ItemArray)("AllowPayments") = If(CBool(C("Vendor")), -1, 0)
            Next
            Contacts.Columns.Remove("Vendor")
            Dim Categories As DataTable = Store.Table("ContactCategories").Copy
            Categories.TableName = "contactcategories"
            Return Pack(Contacts, Categories, Store.Table("ContactSubCategories").Copy)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a contact to the company and gives its ID.
    ''' </summary>
    Public Function AddContact(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal CompanyName As String, ByVal EmailAddress As String, ByVal Telephone As String, ByVal FileAs As String, ByVal Category As Integer, ByVal SubCategory As Integer, ByVal Notes As String, ByVal Address As String) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Contacts As DataTable = Store.Table("Contacts")
            Dim C As DataRow = Contacts.NewRow
            C("ID") = Store.NewID(Contacts)
            C("MCUserID") = MCUserID
            C("Title") = If(Title, "")
            C("FirstName") = If(FirstName, "")
            C("LastName") = If(LastName, "")
            C("CompanyName") = If(CompanyName, "")
            C("EmailAddress") = If(EmailAddress, "")
            C("Telephone1") = If(Telephone, "")
            C("FileAs") = If(FileAs, "")
            C("Notes") = If(Notes, "")
            C("Address") = If(Address, "")
            SetContactCategory(C, Category, SubCategory)
            Contacts.Rows.Add(C)
            Store.Save()
            Return CInt(C("ID"))
        End SyncLock
    End Function

    Private Sub SetContactCategory(ByVal C As DataRow, ByVal Category As Integer, ByVal SubCategory As Integer)
        C("Category") = Category
        C("Subcategory") = SubCategory
        C("CategoryName") = Store.LookupName("ContactCategories", "CategoryName", Category)
        C("SubCategoryName") = Store.LookupName("ContactSubCategories", "SubCategoryName", SubCategory)
    End Sub

    ''' <summary>
    ''' The contact columns the company edits, stored under the same name.
    ''' </summary>
    Private Shared ReadOnly ContactColumns() As String = {"Title", "FirstName", "LastName", "CompanyName", "FileAs", "JobTitle", "EmailAddress", "EmailAddress2",
        "Website", "Telephone1", "Telephone2", "Fax", "CheckPayableTo", "Address", "Notes", "MemberPassword", "StaffMember", "IncludeInDirectory", "BookingAgent", "ShowAddressInPortal"}

    ''' <summary>
    ''' Applies the changed and deleted rows of the contacts GetContacts gave. A cleaner deleted or
    ''' moved to another category leaves its cleans unassigned. False when a row is not one of the
    ''' company's contacts or has no FileAs (and nothing is saved).
    ''' </summary>
    Public Function SaveContacts(ByVal DS As DataSet, ByVal MCUserID As Integer, ByVal Username As String, ByVal Password As String) As Boolean
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If DS Is Nothing OrElse DS.Tables.Count = 0 Then Return True
            Dim IDOf = Function(R As DataRow) CInt(R("ID", If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)))

            For Each R As DataRow In DS.Tables(0).Rows
                If R.RowState = DataRowState.Added Then Return False
                If R.RowState <> DataRowState.Deleted AndAlso R.RowState <> DataRowState.Modified Then Continue For
                If Store.ContactOf(MCUserID, IDOf(R)) Is Nothing Then Return False
                If R.RowState = DataRowState.Modified AndAlso R.Table.Columns.Contains("FileAs") AndAlso If(TryCast(R("FileAs"), String), "").Trim = "" Then Return False
            Next

            For Each R As DataRow In DS.Tables(0).Rows
                If R.RowState <> DataRowState.Deleted AndAlso R.RowState <> DataRowState.Modified Then Continue For
                Dim C As DataRow = Store.ContactOf(MCUserID, IDOf(R))
                If R.RowState = DataRowState.Deleted Then
                    If CInt(C("Category")) = DataStore.CleanerCategory Then Store.UnassignCleans(CInt(C("ID")))
                    C.Delete()
                    Continue For
                End If
                For Each Name As String In ContactColumns
                    If Not R.Table.Columns.Contains(Name) Then Continue For
                    Dim Column As DataColumn = C.Table.Columns(Name)
                    C(Name) = If(IsDBNull(R(Name)), Column.DefaultValue, If(Column.DataType Is GetType(Integer), CInt(R(Name)), R(Name)))
                Next
                If R.Table.Columns.Contains("AllowPayments") Then C("Vendor") = Not IsDBNull(R("AllowPayments")) AndAlso CBool(R("AllowPayments"))
                If R.Table.Columns.Contains("Category") AndAlso Not IsDBNull(R("Category")) Then
                    Dim WasCleaner As Boolean = CInt(C("Category")) = DataStore.CleanerCategory
                    SetContactCategory(C, CInt(R("Category")), If(R.Table.Columns.Contains("Subcategory") AndAlso Not IsDBNull(R("Subcategory")), CInt(R("Subcategory")), CInt(C("Subcategory"))))
                    If WasCleaner AndAlso CInt(C("Category")) <> DataStore.CleanerCategory Then Store.UnassignCleans(CInt(C("ID")))
                End If
                ' The cleaning reports name a clean's cleaner as filed.
                For Each Clean As DataRow In Store.Table("Cleans").Rows
                    If Clean.RowState <> DataRowState.Deleted AndAlso CInt(Clean("CleanerID")) = CInt(C("ID")) Then Clean("Cleaner") = C("FileAs")
                Next
            Next
            Store.Save()
            Return True
        End SyncLock
    End Function

#End Region

End Class
