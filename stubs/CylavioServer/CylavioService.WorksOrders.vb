' Stands in for the Cylavio web service: the operations of the WorksOrders job area (works orders,
' the cleaning schedule, the contacts and the inventories).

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
            Store.AuditWorksOrder(UserID, StaffID, "Insert", W)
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
                    Store.AuditWorksOrder(MCUserID, StaffID, "Delete", Stored(R))
                    Stored(R).Delete()
                    Continue For
                End If
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim W As DataRow = Stored(R)
                If OwnerMode Then
                    If R.Table.Columns.Contains("Comments") Then W("Comments") = If(IsDBNull(R("Comments")), "", R("Comments"))
                    Store.AuditWorksOrder(MCUserID, StaffID, "Update", W)
                    Continue For
                End If
                If R.Table.Columns.Contains("IsComplete") Then W("Complete") = R("IsComplete")
                If R.Table.Columns.Contains("Subject") Then W("Name") = If(IsDBNull(R("Subject")), "", R("Subject"))
                For Each Name As String In WorksOrderColumns
                    If Not R.Table.Columns.Contains(Name) Then Continue For
                    Dim C As DataColumn = W.Table.Columns(Name)
                    W(Name) = If(IsDBNull(R(Name)) AndAlso C.DataType IsNot GetType(Date), C.DefaultValue, R(Name))
                Next
                Store.AuditWorksOrder(MCUserID, StaffID, "Update", W)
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
            Store.AuditWorksOrder(UserID, StaffID, "Delete", W)
            W.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Charges a works order of a property the account sees to the property's owner account: a
    ''' debit of its escrow charge today, in its owner-account category, with the staff member it
    ''' is given to; the order is then flagged InEscrow. "" when done, else what is wrong.
    ''' </summary>
    Public Function AddWOToEscrow(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal WorksOrderID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim P As DataRow = Store.PropertiesOf(MCUserID).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
            If P Is Nothing Then Return "There is no property with ID " & PropertyID
            Dim W As DataRow = Store.Table("WorksOrders").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = WorksOrderID AndAlso CInt(R("PropertyID")) = PropertyID)
            If W Is Nothing Then Return "There is no works order with ID " & WorksOrderID
            Dim Finalized As String = Store.FinalizedError(P, Date.Today)
            If Finalized <> "" Then Return Finalized
            Dim E As DataRow = Store.AddEscrowTransaction(PropertyID, StaffID, Date.Today, CInt(W("WOEscrowCategory")), CStr(W("Name")), -CDec(W("WOEscrowCharge")), CInt(W("CleanerContactID")), 0)
            E("WorkOrderID") = WorksOrderID
            W("InEscrow") = True
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The postal address of a property the account sees, one part a line (ReturnAsHTML: lines
    ''' joined by &lt;br&gt;); "" for another property.
    ''' </summary>
    Public Function GetPropertyAddress(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal PropertyID As Integer, ByVal ReturnAsHTML As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, CInt(UserID))
            Dim P As DataRow = Store.PropertiesOf(CInt(UserID)).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
            If P Is Nothing Then Return ""
            Dim Lines As New List(Of String) From {CStr(P("PropertyAddress1")), CStr(P("PropertyAddress2")), CStr(P("PropertyCity")),
                                                   (CStr(P("PropertyState")) & " " & CStr(P("propertyzipcode"))).Trim, CStr(P("PropertyCountry"))}
            Return String.Join(If(ReturnAsHTML, "<br>", vbNewLine), Lines.Where(Function(L) L.Trim <> ""))
        End SyncLock
    End Function

    ''' <summary>
    ''' The logo URL of the account, or of its management company for a managed owner; "" for none.
    ''' </summary>
    Public Function GetMCLogoURL(ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.UserByID(UserID)
            If User Is Nothing Then Return ""
            Return CStr(Store.ManagingAccount(User)("BrandedLogoURL"))
        End SyncLock
    End Function

    ''' <summary>
    ''' E-mails a works order (the body as the client made it) to the contact it is given to, and
    ''' with CopyToSelf to the company too. "" when sent, else what is wrong.
    ''' </summary>
    Public Function SendWOEmail(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal WOID As Integer, ByVal IsHTML As Boolean, ByVal EmailBody As String, ByVal CopyToSelf As Boolean) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, CInt(UserID))
            Dim PropertyIDs As New HashSet(Of Integer)(Store.PropertiesOf(CInt(UserID)).Select(Function(P) CInt(P("ID"))))
            Dim W As DataRow = Store.Table("WorksOrders").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = WOID AndAlso PropertyIDs.Contains(CInt(R("PropertyID"))))
            If W Is Nothing Then Return "There is no works order with ID " & WOID
            Dim Contact As DataRow = Store.ContactOf(CInt(UserID), CInt(W("CleanerContactID")))
            If Contact Is Nothing Then Return "The works order is not allocated to a contact."
            If CStr(Contact("EmailAddress")).Trim = "" Then Return CStr(Contact("FileAs")) & " has no email address."
            Dim Subject As String = "Work Order " & WOID & ": " & CStr(W("Name"))
            Store.AddEmail(CInt(UserID), CStr(Contact("EmailAddress")).Trim, Subject, EmailBody)
            If CopyToSelf Then Store.AddEmail(CInt(UserID), If(CStr(User("MCEmail")) <> "", CStr(User("MCEmail")), CStr(User("Email"))), Subject, EmailBody)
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
                    Store.AuditClean(MCUserID, StaffID, "Delete", Stored(R))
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
                Store.AuditClean(MCUserID, StaffID, "Update", C)
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's cleans not yet charged to an owner account nor set aside, that have a
    ''' charge: the property's own cleaning fee, else (with hourly charging) the hourly rate times
    ''' the time the clean took, else the company's cleaning cost of the property's number of
    ''' bedrooms (table UnassignedCleans, with the property, the departing booking and the cleaner;
    ''' Process and CleanIgnoreEscrow 0 to tick, -1 ticked).
    ''' </summary>
    Public Function GetCleansToAssignEscrow(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("UnassignedCleans", "ID:Int32 PropertyID:Int32 MCPropertyName:String Bedrooms:Int32 Bathrooms:Decimal GamesRoom:Boolean Name:String DateFrom:DateTime " &
                                                                   "Nights:Int32 Code:String CleanDate:DateTime FileAs:String CleanType:Int32 HourlyRate:Decimal WOTimeTaken:Decimal CleaningFee:Decimal " &
                                                                   "CleanIgnoreEscrow:Int32 Process:Int32")
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            For Each C As DataRow In Store.Table("Cleans").Rows.Cast(Of DataRow).Where(Function(R) Properties.ContainsKey(CInt(R("PropertyID"))) AndAlso Not CBool(R("InEscrow")) AndAlso Not CBool(R("CleanIgnoreEscrow"))).
                                     OrderBy(Function(R) DateOf(R("Date"))).ThenBy(Function(R) CInt(R("ID")))
                Dim P As DataRow = Properties(CInt(C("PropertyID")))
                Dim HourlyRate As Decimal = 0D
                Dim Fee As Decimal = CleaningFeeOf(MCUserID, P, C, HourlyRate)
                If Fee <= 0D Then Continue For
                Dim B As DataRow = Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = CInt(C("BookingID")))
                Dim Cleaner As DataRow = Store.ContactOf(MCUserID, CInt(C("CleanerID")))
                Dim Row As DataRow = Result.NewRow
                Row("ID") = C("ID")
                Row("PropertyID") = P("ID")
                Row("MCPropertyName") = Store.NameOfProperty(P)
                Row("Bedrooms") = P("Bedrooms")
                Row("Bathrooms") = P("Bathrooms")
                Row("GamesRoom") = P("GamesRoom")
                If B IsNot Nothing Then
                    Row("Name") = B("Name")
                    Row("DateFrom") = B("DateFrom")
                    Row("Nights") = CInt((CDate(B("DateTo")).Date - CDate(B("DateFrom")).Date).TotalDays)
                    Dim Category As DataRow = Store.BookingCategoryOf(CInt(B("BookingCategory")))
                    Row("Code") = If(Category Is Nothing, "", Category("Code"))
                End If
                Row("CleanDate") = C("Date")
                Row("FileAs") = If(Cleaner Is Nothing, "", Cleaner("FileAs"))
                Row("CleanType") = C("CleanType")
                Row("HourlyRate") = HourlyRate
                Row("WOTimeTaken") = C("WOTimeTaken")
                Row("CleaningFee") = Fee
                Row("CleanIgnoreEscrow") = 0
                Row("Process") = 0
                Result.Rows.Add(Row)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' What a clean of a property costs its owner (see GetCleansToAssignEscrow); HourlyRate is set
    ''' when the company charges by the hour.
    ''' </summary>
    Private Function CleaningFeeOf(ByVal MCUserID As Integer, ByVal P As DataRow, ByVal C As DataRow, ByRef HourlyRate As Decimal) As Decimal
        If CDec(P("MC_CleaningFee")) > 0D Then Return CDec(P("MC_CleaningFee"))
        Dim Settings As DataRow = Store.Table("MCSettings").Rows.Cast(Of DataRow).FirstOrDefault(Function(S) CInt(S("MCUserID")) = MCUserID)
        If Settings IsNot Nothing AndAlso CBool(Settings("CleaningChargeHourly")) Then
            HourlyRate = CDec(Settings("CleaningChargeHourlyRate"))
            Return HourlyRate * CDec(C("WOTimeTaken"))
        End If
        Dim Cost As DataRow = Store.Table("CleaningCosts").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("MCUserID")) = MCUserID AndAlso CInt(R("Bedrooms")) = CInt(P("Bedrooms")))
        Return If(Cost Is Nothing, 0D, CDec(Cost("CleaningFee")))
    End Function

    ''' <summary>
    ''' Processes the changed rows of the list GetCleansToAssignEscrow gave: a clean ticked to
    ''' ignore is set aside for good; one ticked to process is charged to its property's owner
    ''' account (a debit of its charge on the clean's day, or the first day after the last
    ''' finalized month end) and leaves the list. "" when done, else what is wrong (and nothing is
    ''' processed).
    ''' </summary>
    Public Function EscrowProcessCleans(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal dst As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dst Is Nothing OrElse dst.Tables.Count = 0 Then Return ""
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Ticked = Function(R As DataRow, Name As String) R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) AndAlso CInt(R(Name)) <> 0
            Dim Stored = Function(R As DataRow) Store.Table("Cleans").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = CInt(R("ID")) AndAlso Properties.ContainsKey(CInt(C("PropertyID"))))
            Dim Changed As List(Of DataRow) = dst.Tables(0).Rows.Cast(Of DataRow).Where(Function(R) R.RowState = DataRowState.Modified).ToList
            For Each R As DataRow In Changed
                Dim C As DataRow = Stored(R)
                If C Is Nothing Then Return "There is no clean with ID " & CInt(R("ID"))
                If Ticked(R, "Process") AndAlso Not Ticked(R, "CleanIgnoreEscrow") AndAlso CBool(C("InEscrow")) Then Return "Clean " & CInt(R("ID")) & " is already in the owner account."
            Next
            For Each R As DataRow In Changed
                Dim C As DataRow = Stored(R)
                If Ticked(R, "CleanIgnoreEscrow") Then
                    C("CleanIgnoreEscrow") = True
                ElseIf Ticked(R, "Process") Then
                    Dim P As DataRow = Properties(CInt(C("PropertyID")))
                    Dim HourlyRate As Decimal
                    Dim Fee As Decimal = If(R.Table.Columns.Contains("CleaningFee") AndAlso Not IsDBNull(R("CleaningFee")), CDec(R("CleaningFee")), CleaningFeeOf(MCUserID, P, C, HourlyRate))
                    Dim StatementDate As Date = DateOf(C("Date")).Date
                    If Not IsDBNull(P("LastMonthEnd")) AndAlso StatementDate <= CDate(P("LastMonthEnd")).Date Then StatementDate = CDate(P("LastMonthEnd")).Date.AddDays(1)
                    Dim Description As String = Store.LookupName("CleanTypes", "CleanType", CInt(C("CleanType"))) & " " & Format(DateOf(C("Date")), "dd MMM yyyy")
                    Dim E As DataRow = Store.AddEscrowTransaction(CInt(P("ID")), StaffID, StatementDate, 0, Description, -Fee, CInt(C("CleanerID")), 0)
                    E("CleanID") = C("ID")
                    C("InEscrow") = True
                End If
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

    ''' <summary>
    ''' One of the company's contacts with its category names (table Contact); no row for another.
    ''' </summary>
    Public Function GetContact(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Contact As DataTable = Store.Table("Contacts").Clone
            Contact.TableName = "Contact"
            Dim C As DataRow = Store.ContactOf(MCUserID, ContactID)
            If C IsNot Nothing Then Contact.Rows.Add(C.ItemArray)
            Return Pack(Contact)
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

#Region "Property details: default invoice accounts"

    ''' <summary>
    ''' Makes a secure detail of a property the company sees the default account its bills from
    ''' that supplier (the contact) are charged to: DefaultAccount -1, and 0 on the supplier's
    ''' other accounts of the property. "" when done, else what is wrong.
    ''' </summary>
    Public Function SetDefaultInvoiceAccount(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal SecureRowID As Integer, ByVal ContactID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim D As DataRow = SecureDetailOf(MCUserID, PropertyID, SecureRowID)
            If D Is Nothing Then Return "There is no property detail with ID " & SecureRowID
            If CInt(D("ContactID")) <> ContactID OrElse Store.ContactOf(MCUserID, ContactID) Is Nothing Then Return "The property detail is not an account with contact " & ContactID
            For Each Other As DataRow In Store.Table("SecurePropertyDetails").Rows
                If CInt(Other("PropertyID")) = PropertyID AndAlso CInt(Other("ContactID")) = ContactID Then Other("DefaultAccount") = 0
            Next
            D("DefaultAccount") = -1
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Makes a secure detail of a property the company sees no longer a default account. "" when
    ''' done, else what is wrong.
    ''' </summary>
    Public Function ClearDefaultInvoiceAccount(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal SecureRowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim D As DataRow = SecureDetailOf(MCUserID, PropertyID, SecureRowID)
            If D Is Nothing Then Return "There is no property detail with ID " & SecureRowID
            D("DefaultAccount") = 0
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Function SecureDetailOf(ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal SecureRowID As Integer) As DataRow
        If Not Store.PropertiesOf(MCUserID).Any(Function(P) CInt(P("ID")) = PropertyID) Then Return Nothing
        Return Store.Table("SecurePropertyDetails").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = SecureRowID AndAlso CInt(R("PropertyID")) = PropertyID)
    End Function

#End Region

#Region "User change tracking"

    ''' <summary>
    ''' The company's staff users (SecureTrack) to filter the change history by (ID, Description,
    ''' Deleted, Locked), by name.
    ''' </summary>
    Public Function GetStaffNames(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("StaffNames", "ID:Int32 Description:String Deleted:Boolean Locked:Boolean")
            For Each S As DataRow In Store.Table("AccessControl").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("UserID")) = MCUserID).OrderBy(Function(R) CStr(R("Description")))
                Result.Rows.Add(S("AccessControlID"), S("Description"), False, S("Locked"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The history rows of an audit table on the properties the account sees: of one record
    ''' (RecordColumn = RecordID, any date), else of the days StartDate to EndDate (StaffID > 0:
    ''' by that staff user; PropertyID > 0: of that property), of the kinds asked for, newest first
    ''' (TopResults > 0: that many).
    ''' </summary>
    Private Function AuditRows(ByVal TableName As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer,
                               ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal RecordColumn As String, ByVal RecordID As Integer) As List(Of DataRow)
        Dim PropertyIDs As New HashSet(Of Integer)(Store.PropertiesOf(MCUserID).Select(Function(P) CInt(P("ID"))))
        Dim Kinds As New List(Of String)
        If GetInserts Then Kinds.Add("Insert")
        If GetUpdates Then Kinds.Add("Update")
        If GetDeletions Then Kinds.Add("Delete")
        Dim Rows = Store.Table(TableName).Rows.Cast(Of DataRow).Where(
            Function(A) PropertyIDs.Contains(CInt(A("PropertyID"))) AndAlso Kinds.Contains(CStr(A("StatusCode"))) AndAlso
                        If(RecordID > 0, CInt(A(RecordColumn)) = RecordID,
                           InRange(A("StatusDate"), StartDate, EndDate) AndAlso (StaffID <= 0 OrElse CInt(A("StaffID")) = StaffID) AndAlso (PropertyID <= 0 OrElse CInt(A("PropertyID")) = PropertyID))).
            OrderByDescending(Function(A) CDate(A("StatusDate"))).ThenByDescending(Function(A) CInt(A("ID")))
        Return If(TopResults > 0, Rows.Take(TopResults), Rows).ToList
    End Function

    ''' <summary>
    ''' The change history of the works orders (WOID > 0: of that one, any date): StatusCode,
    ''' StatusDate, StaffName and the order as it then was.
    ''' </summary>
    Public Function GetWOAudit(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal WOID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("WOAudit", "ID:Int32 StatusCode:String StatusDate:DateTime StaffName:String WorksOrderID:Int32 PropertyID:Int32 MCPropertyName:String " &
                                                          "Description:String DateFrom:DateTime DateTo:DateTime WOTimeTaken:Decimal WOMileage:Decimal WOEscrowCharge:Decimal WOVisibleToOwner:Boolean AssignedTo:Int32 Complete:Boolean")
            For Each A As DataRow In AuditRows("WOAudit", MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, "WorksOrderID", WOID)
                Result.Rows.Add(A("ID"), A("StatusCode"), A("StatusDate"), Store.StaffNameOf(CInt(A("MCUserID")), CInt(A("StaffID"))), A("WorksOrderID"), A("PropertyID"), PropertyNameOf(CInt(A("PropertyID"))),
                                A("Description"), A("DateFrom"), A("DateTo"), A("WOTimeTaken"), A("WOMileage"), A("WOEscrowCharge"), A("WOVisibleToOwner"), A("AssignedTo"), A("Complete"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The change history of the cleans (CleanID > 0: of that one, BookingID > 0: of that
    ''' booking's, any date): StatusCode, StatusDate, StaffName and the clean as it then was with
    ''' its cleaner (FileAs), type and guest (Name).
    ''' </summary>
    Public Function GetCleansAudit(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal CleanID As Integer, ByVal BookingID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("CleansAudit", "ID:Int32 StatusCode:String StatusDate:DateTime StaffName:String CleanID:Int32 BookingID:Int32 PropertyID:Int32 MCPropertyName:String " &
                                                              "Description:String FileAs:String CleanType:String CleanDate:DateTime Name:String")
            Dim Rows As List(Of DataRow) = If(BookingID > 0 AndAlso CleanID <= 0,
                AuditRows("CleansAudit", MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, "BookingID", BookingID),
                AuditRows("CleansAudit", MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, "CleanID", CleanID))
            For Each A As DataRow In Rows
                Dim Cleaner As DataRow = Store.ContactOf(MCUserID, CInt(A("CleanerID")))
                Dim Guest As DataRow = Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(B) CInt(B("ID")) = CInt(A("BookingID")))
                Result.Rows.Add(A("ID"), A("StatusCode"), A("StatusDate"), Store.StaffNameOf(CInt(A("MCUserID")), CInt(A("StaffID"))), A("CleanID"), A("BookingID"), A("PropertyID"), PropertyNameOf(CInt(A("PropertyID"))),
                                A("Description"), If(Cleaner Is Nothing, "", Cleaner("FileAs")), Store.LookupName("CleanTypes", "CleanType", CInt(A("CleanType"))), A("CleanDate"), If(Guest Is Nothing, "", Guest("Name")))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    Private Function PropertyNameOf(ByVal PropertyID As Integer) As String
        Dim P As DataRow = Store.Table("Properties").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
        Return If(P Is Nothing, "", Store.NameOfProperty(P))
    End Function

    ''' <summary>
    ''' The account's logons of the days StartDate to EndDate (StaffID > 0: of that staff user),
    ''' newest first (TopResults > 0: that many): LogonDate, IPAddress, Description (who), Version
    ''' and Application.
    ''' </summary>
    Public Function GetLogonAudit(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("LogonAudit", "ID:Int32 StaffID:Int32 LogonDate:DateTime IPAddress:String Description:String Version:String Application:String")
            Dim Rows = Store.Table("LogonAudit").Rows.Cast(Of DataRow).Where(
                Function(A) CInt(A("UserID")) = MCUserID AndAlso InRange(A("LogonDate"), StartDate, EndDate) AndAlso (StaffID <= 0 OrElse CInt(A("StaffID")) = StaffID)).
                OrderByDescending(Function(A) CDate(A("LogonDate"))).ThenByDescending(Function(A) CInt(A("ID")))
            For Each A As DataRow In If(TopResults > 0, Rows.Take(TopResults), Rows)
                Result.Rows.Add(A("ID"), A("StaffID"), A("LogonDate"), A("IPAddress"), A("Description"), A("Version"), A("Application"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

#End Region

#Region "Custom reports: occupancy and guest contacts"

    ''' <summary>
    ''' The stays (bookings neither cancelled nor quotes, of at least a night) of the account's
    ''' properties that have a night from StartDate to EndDate: DateFrom, TotalBookingNights,
    ''' BaseRentalAmount, the property (Property, Bedrooms, Community, Class) and the booking's
    ''' Category and OwnerBooking ("Yes" or "No").
    ''' </summary>
    Public Function GetOccupancyReports(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal IncludeDeletedProperties As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Occupancy", "BookingID:Int32 DateFrom:DateTime TotalBookingNights:Int32 BaseRentalAmount:Decimal Property:String Bedrooms:Int32 " &
                                                            "Community:String Class:String Category:String OwnerBooking:String")
            For Each X As KeyValuePair(Of DataRow, DataRow) In Store.BookingsOf(UserID).OrderBy(Function(K) CDate(K.Key("DateFrom"))).ThenBy(Function(K) CInt(K.Key("ID")))
                Dim B As DataRow = X.Key
                Dim P As DataRow = X.Value
                If CBool(B("Cancelled")) OrElse CBool(B("IsQuote")) Then Continue For
                Dim Nights As Integer = CInt((CDate(B("DateTo")).Date - CDate(B("DateFrom")).Date).TotalDays)
                If Nights < 1 OrElse CDate(B("DateFrom")).Date > EndDate.Date OrElse CDate(B("DateFrom")).Date.AddDays(Nights - 1) < StartDate.Date Then Continue For
                Dim Category As DataRow = Store.BookingCategoryOf(CInt(B("BookingCategory")))
                Dim OwnerBooking As Boolean = CBool(B("OwnerBooking")) OrElse (Category IsNot Nothing AndAlso CBool(Category("OwnerBooking")))
                Result.Rows.Add(B("ID"), CDate(B("DateFrom")).Date, Nights, B("BaseRentalAmount"), Store.NameOfProperty(P), P("Bedrooms"),
                                Store.LookupName("Communities", "Community", CInt(P("CommunityID"))), Store.LookupName("PropertyClasses", "Class", CInt(P("PropertyClass"))),
                                If(Category Is Nothing, "", Category("Description")), If(OwnerBooking, "Yes", "No"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's cart items to pick from when exporting guests (ID, ItemCode,
    ''' ItemDescription, Filter unticked), by code.
    ''' </summary>
    Public Function GetQuoteAdditionsForFilter(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
            Dim MCUserID As Integer = CInt(Store.ManagingAccount(User)("ID"))
            Dim Result As DataTable = NewTable("QuoteAdditions", "ID:Int32 ItemCode:String ItemDescription:String Filter:Boolean")
            For Each Q As DataRow In Store.Table("QuoteAdditions").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = MCUserID).OrderBy(Function(R) CStr(R("ItemCode")))
                Result.Rows.Add(Q("ID"), Q("ItemCode"), Q("ItemDescription"), False)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The guests of the account's bookings (not quotes) arriving from ArrivingFrom to ArrivingTo,
    ''' by arrival: cancelled ones only with IncludeCancelled, owners' own only with
    ''' IncludeOwnerBookings; narrowed to a property type (PropertyType > 0), to bookings with a
    ''' cart item ticked in CartItems (FilterByCartItem), to a place (FilterByLocation: the
    ''' property's community, or a city, state or country it lies in; 0 for any) and to a booking
    ''' category (FilterByCategory). iContactFormat gives the columns of an address-book import
    ''' (First Name, Last Name, E-mail Address, Home Phone, Home Address); otherwise the booking's.
    ''' </summary>
    Public Function ExportGuestContactDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivingFrom As Date, ByVal ArrivingTo As Date, ByVal IncludeCancelled As Boolean, ByVal PropertyType As Integer, ByVal FilterByCartItem As Boolean, ByVal CartItems As DataSet, ByVal FilterByLocation As Boolean, ByVal Country As Integer, ByVal State As Integer, ByVal City As Integer, ByVal Community As Integer, ByVal iContactFormat As Boolean, ByVal FilterByCategory As Boolean, ByVal Category As Integer, ByVal IncludeOwnerBookings As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Items As New HashSet(Of Integer)
            If FilterByCartItem AndAlso CartItems IsNot Nothing AndAlso CartItems.Tables.Count > 0 Then
                For Each R As DataRow In CartItems.Tables(0).Rows
                    If R.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(R("Filter")) AndAlso CBool(R("Filter")) Then Items.Add(CInt(R("ID")))
                Next
            End If
            Dim Result As DataTable
            If iContactFormat Then
                ' Column names with spaces, as an address book reads them.
                Result = New DataTable("GuestContacts")
                For Each Name As String In {"First Name", "Last Name", "E-mail Address", "Home Phone", "Home Address"}
                    Result.Columns.Add(Name, GetType(String))
                Next
            Else
                Result = NewTable("GuestContacts", "BookingID:Int32 MCPropertyName:String Name:String Email:String Telephone:String Address:String DateFrom:DateTime DateTo:DateTime Category:String Cancelled:Boolean")
            End If
            For Each X As KeyValuePair(Of DataRow, DataRow) In Store.BookingsOf(UserID).OrderBy(Function(K) CDate(K.Key("DateFrom"))).ThenBy(Function(K) CInt(K.Key("ID")))
                Dim B As DataRow = X.Key
                Dim P As DataRow = X.Value
                Dim BookingCategory As DataRow = Store.BookingCategoryOf(CInt(B("BookingCategory")))
                Dim OwnerBooking As Boolean = CBool(B("OwnerBooking")) OrElse (BookingCategory IsNot Nothing AndAlso CBool(BookingCategory("OwnerBooking")))
                If CBool(B("IsQuote")) OrElse Not InRange(B("DateFrom"), ArrivingFrom, ArrivingTo) Then Continue For
                If (CBool(B("Cancelled")) AndAlso Not IncludeCancelled) OrElse (OwnerBooking AndAlso Not IncludeOwnerBookings) Then Continue For
                If PropertyType > 0 AndAlso CInt(P("PropertyTypeID")) <> PropertyType Then Continue For
                If FilterByCategory AndAlso CInt(B("BookingCategory")) <> Category Then Continue For
                If FilterByCartItem AndAlso Not Store.Table("BookingExtras").Rows.Cast(Of DataRow).Any(Function(E) CInt(E("BookingID")) = CInt(B("ID")) AndAlso Items.Contains(CInt(E("CartItemID")))) Then Continue For
                If FilterByLocation AndAlso Not InPlace(CInt(P("CommunityID")), Country, State, City, Community) Then Continue For
                If iContactFormat Then
                    Dim Names() As String = CStr(B("Name")).Trim.Split(New Char() {" "c}, 2)
                    Result.Rows.Add(Names(0), If(Names.Length > 1, Names(1), ""), B("Email"), B("Telephone"), B("Address"))
                Else
                    Result.Rows.Add(B("ID"), Store.NameOfProperty(P), B("Name"), B("Email"), B("Telephone"), B("Address"), B("DateFrom"), B("DateTo"),
                                    If(BookingCategory Is Nothing, "", BookingCategory("Description")), B("Cancelled"))
                End If
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Whether a community is the one asked for and lies in the city, state and country asked
    ''' for (0 asks for any).
    ''' </summary>
    Private Function InPlace(ByVal CommunityID As Integer, ByVal Country As Integer, ByVal State As Integer, ByVal City As Integer, ByVal Community As Integer) As Boolean
        Dim ParentOf = Function(TableName As String, ID As Integer, ParentColumn As String) As Integer
                           Dim R As DataRow = Store.Table(TableName).Rows.Cast(Of DataRow).FirstOrDefault(Function(L) CInt(L("ID")) = ID)
                           Return If(R Is Nothing, 0, CInt(R(ParentColumn)))
                       End Function
        Dim CityID As Integer = ParentOf("Communities", CommunityID, "CityID")
        Dim StateID As Integer = ParentOf("Location_Cities", CityID, "StateID")
        Dim CountryID As Integer = ParentOf("Location_States", StateID, "CountryID")
        Return (Community <= 0 OrElse CommunityID = Community) AndAlso (City <= 0 OrElse CityID = City) AndAlso (State <= 0 OrElse StateID = State) AndAlso (Country <= 0 OrElse CountryID = Country)
    End Function

#End Region

#Region "Deleting a property and cutting bookings from the schedule"

    ''' <summary>
    ''' Deletes a property of the owner (userID) that the signed-in account sees, with every row
    ''' of the service that belongs to it. "" when deleted, else what is wrong.
    ''' </summary>
    Public Function DeleteProperty(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal userID As Integer) As String
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(UserName, Password)
            Dim P As DataRow = Store.PropertiesOf(CInt(User("ID"))).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
            If P Is Nothing OrElse CInt(P("UserID")) <> userID Then Return "There is no property with ID " & PropertyID
            Store.DeletePropertyData(PropertyID)
            P.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Moves the cut bookings (BookingID > 0) of the company's properties, dates unchanged, to
    ''' the company's holding (AOA) property named for each. "" when done, else what is wrong (and
    ''' nothing is moved).
    ''' </summary>
    Public Function CutBookingsFromScheduler(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal StaffID As Integer, ByVal CutBookings() As sCutBookings) As String
        SyncLock Store.Lock
            Dim MCUserID As Integer = CInt(UserID)
            Store.SignedIn(Username, Password, MCUserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Cuts As List(Of sCutBookings) = If(CutBookings, {}).Where(Function(C) C IsNot Nothing AndAlso C.BookingID > 0).ToList
            Dim BookingOf = Function(C As sCutBookings) Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(B) CInt(B("ID")) = C.BookingID AndAlso CInt(B("PropertyID")) = C.OldPropertyID)
            For Each C As sCutBookings In Cuts
                If Not Properties.ContainsKey(C.OldPropertyID) OrElse BookingOf(C) Is Nothing Then Return "There is no booking " & C.BookingID & " on property " & C.OldPropertyID
                If Not Properties.ContainsKey(C.NewPropertyID) OrElse Not CBool(Properties(C.NewPropertyID)("AOAProperty")) Then Return "Property " & C.NewPropertyID & " is not a holding (AOA) property."
                If CBool(BookingOf(C)("Cancelled")) Then Return "Booking " & C.BookingID & " has been cancelled."
            Next
            For Each C As sCutBookings In Cuts
                BookingOf(C)("PropertyID") = C.NewPropertyID
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Inventory"

    ''' <summary>
    ''' The inventory check list of a property the account sees (GetAllForMCReport: of all of
    ''' them), by property and item (table Inventory: ID, PropertyID, MCPropertyName,
    ''' InventoryItem, MCComments, ItemOK). In owner mode UserID is the owner, whose company may ask.
    ''' </summary>
    Public Function GetInventory(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal OwnerMode As Boolean, ByVal GetAllForMCReport As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedInFor(Username, password, UserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(UserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Result As DataTable = NewTable("Inventory", "ID:Int32 PropertyID:Int32 MCPropertyName:String InventoryItem:String MCComments:String ItemOK:Boolean")
            For Each I As DataRow In Store.Table("Inventory").Rows.Cast(Of DataRow).Where(
                Function(R) Properties.ContainsKey(CInt(R("PropertyID"))) AndAlso (GetAllForMCReport OrElse CInt(R("PropertyID")) = PropertyID)).
                OrderBy(Function(R) Store.NameOfProperty(Properties(CInt(R("PropertyID"))))).ThenBy(Function(R) CStr(R("InventoryItem")))
                Result.Rows.Add(I("ID"), I("PropertyID"), Store.NameOfProperty(Properties(CInt(I("PropertyID")))), I("InventoryItem"), I("MCComments"), I("ItemOK"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds an item to the inventory of a property the account sees and gives its ID.
    ''' </summary>
    Public Function AddNewInventoryItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryItem As String) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If Not Store.PropertiesOf(UserID).Any(Function(P) CInt(P("ID")) = PropertyID) Then Throw New Exception("There is no property with ID " & PropertyID)
            Dim Inventory As DataTable = Store.Table("Inventory")
            Dim I As DataRow = Inventory.NewRow
            I("ID") = Store.NewID(Inventory)
            I("PropertyID") = PropertyID
            I("InventoryItem") = If(InventoryItem, "")
            Inventory.Rows.Add(I)
            Store.Save()
            Return CInt(I("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Applies the changed rows of the inventory GetInventory gave, on the properties the account
    ''' sees: the item, and unless OwnerMode the company's comments and whether it is in order. ""
    ''' when saved, else what is wrong (and nothing is saved).
    ''' </summary>
    Public Function SaveInventoryItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal dsInventory As DataSet, ByVal OwnerMode As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If dsInventory Is Nothing OrElse dsInventory.Tables.Count = 0 Then Return ""
            Dim PropertyIDs As New HashSet(Of Integer)(Store.PropertiesOf(UserID).Select(Function(P) CInt(P("ID"))))
            Dim Stored = Function(R As DataRow) Store.Table("Inventory").Rows.Cast(Of DataRow).FirstOrDefault(
                             Function(I) CInt(I("ID")) = CInt(R("ID")) AndAlso PropertyIDs.Contains(CInt(I("PropertyID"))))
            Dim Changed As List(Of DataRow) = dsInventory.Tables(0).Rows.Cast(Of DataRow).Where(Function(R) R.RowState = DataRowState.Modified).ToList
            For Each R As DataRow In Changed
                If Stored(R) Is Nothing Then Return "There is no inventory item with ID " & CInt(R("ID"))
            Next
            For Each R As DataRow In Changed
                Dim I As DataRow = Stored(R)
                I("InventoryItem") = If(IsDBNull(R("InventoryItem")), "", R("InventoryItem"))
                If Not OwnerMode Then
                    I("MCComments") = If(IsDBNull(R("MCComments")), "", R("MCComments"))
                    I("ItemOK") = Not IsDBNull(R("ItemOK")) AndAlso CBool(R("ItemOK"))
                End If
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes an item of the inventory of a property the account sees. "" when deleted, else what
    ''' is wrong.
    ''' </summary>
    Public Function DeleteInventoryItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim PropertyIDs As New HashSet(Of Integer)(Store.PropertiesOf(UserID).Select(Function(P) CInt(P("ID"))))
            Dim I As DataRow = Store.Table("Inventory").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = InventoryID AndAlso PropertyIDs.Contains(CInt(R("PropertyID"))))
            If I Is Nothing Then Return "There is no inventory item with ID " & InventoryID
            I.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

End Class
