' Stands in for the Cylavio web service: the operations of the Reservation Exchange job area on
' /Cylavio.asmx (the Cylavio Reservation Services reservations offered to management companies and
' administered by CRS, PackLate bookings, the old-style booking agents and their bookings waiting
' for approval, the properties a company's SuperSite agents may book and the bookings agents made).
Imports System.Xml.Serialization

Partial Public Class CylavioService

#Region "CRS reservations"

    ''' <summary>
    ''' The reservations: for the CRS administrator (Admin) all of them (Supplier > 0: that
    ''' supplier's), with the rates and payments; for a company those offered to it that no other
    ''' company has requested. FutureOnly leaves out those that have arrived. Community, Class,
    ''' Nights, Profit and the requesting company's property (MCPropertyName, BookedCommunity,
    ''' MCName) are added.
    ''' </summary>
    Public Function GetCylavioBookingsList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Admin As Boolean, ByVal Supplier As Integer, ByVal FutureOnly As Boolean) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
            If Admin Then
                CRSAdministrator(Username, Password, UserID)
            ElseIf Not CBool(User("CylavioBookingsAllowed")) Then
                Throw New Exception("The Cylavio Reservation Services are not activated for this account.")
            End If
            Dim Result As DataTable = Store.Table("CylavioBookings").Clone
            For Each Name As String In {"Community", "Class", "MCPropertyName", "BookedCommunity", "MCName"}
                Result.Columns.Add(Name, GetType(String))
            Next
            Result.Columns.Add("Nights", GetType(Integer))
            Result.Columns.Add("Profit", GetType(Decimal))
            For Each C As DataRow In Store.Table("CylavioBookings").Rows.Cast(Of DataRow).OrderBy(Function(R) CDate(R("ArrivalDate"))).ThenBy(Function(R) CInt(R("ID")))
                If FutureOnly AndAlso CDate(C("ArrivalDate")).Date < Date.Today Then Continue For
                If Admin Then
                    If Supplier > 0 AndAlso CInt(C("Supplier")) <> Supplier Then Continue For
                ElseIf Not OfferedTo(C, UserID) AndAlso CInt(C("MCUserID")) <> UserID Then
                    Continue For
                End If
                Dim Row As DataRow = Result.Rows.Add(C.ItemArray)
                Row("Community") = Store.LookupName("Communities", "Community", CInt(C("CommunityRequired")))
                Row("Class") = Store.LookupName("PropertyClasses", "Class", CInt(C("PropertyClass")))
                Row("Nights") = (CDate(C("DepartureDate")).Date - CDate(C("ArrivalDate")).Date).Days
                Row("Profit") = CDec(C("CRS_Rate")) - CDec(C("Rate"))
                Dim P As DataRow = Store.Table("Properties").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = CInt(C("PropertyID")))
                Dim MC As DataRow = Store.UserByID(CInt(C("MCUserID")))
                Row("MCPropertyName") = If(P Is Nothing, "", Store.NameOfProperty(P))
                Row("BookedCommunity") = If(P Is Nothing, "", Store.LookupName("Communities", "Community", CInt(P("CommunityID"))))
                Row("MCName") = If(MC Is Nothing, "", CStr(MC("mcname")))
            Next
            If Not Admin Then
                ' What CRS pays and is paid stays with CRS.
                For Each Name As String In {"TourOp", "CRS_Rate", "Profit", "TourOpPaidCRS", "MCVisibility"}
                    Result.Columns.Remove(Name)
                Next
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a reservation (CRS administrator); its ID.
    ''' </summary>
    Public Function AddNewCylavioBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingDetails As strucCylavioBooking, ByVal Imported As Boolean) As Integer
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, UserID)
            Dim ID As Integer = AddReservation(BookingDetails, Imported)
            Store.Save()
            Return ID
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the administrator's edits of the reservations (which company requested them and their
    ''' confirmation change only through the requests, confirmations and rejections) and deletes
    ''' the deleted ones that no company has requested. "" when saved.
    ''' </summary>
    Public Function SaveCylavioBookingsList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookings As DataSet) As String
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, UserID)
            If dsBookings Is Nothing OrElse dsBookings.Tables.Count = 0 Then Return ""
            For Each R As DataRow In dsBookings.Tables(0).Rows
                If R.RowState <> DataRowState.Modified AndAlso R.RowState <> DataRowState.Deleted Then Continue For
                Dim ID As Integer = CInt(R("ID", If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)))
                Dim C As DataRow = ReservationOf(ID)
                If C Is Nothing Then Return "There is no booking with ID " & ID
                If R.RowState = DataRowState.Deleted Then
                    Dim Refused As String = DeleteReservation(C)
                    If Refused <> "" Then Return Refused
                    Continue For
                End If
                For Each Col As DataColumn In R.Table.Columns
                    If Not C.Table.Columns.Contains(Col.ColumnName) OrElse IsDBNull(R(Col)) Then Continue For
                    If {"ID", "PropertyID", "MCUserID", "LiveBookingID", "Confirmed", "DateAdded", "Imported"}.Contains(Col.ColumnName) Then Continue For
                    C(Col.ColumnName) = R(Col)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes a reservation no company has requested (CRS administrator). "" when deleted.
    ''' </summary>
    Public Function DeleteCylavioBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, UserID)
            Dim C As DataRow = ReservationOf(RowID)
            If C Is Nothing Then Return "There is no booking with ID " & RowID
            Dim Refused As String = DeleteReservation(C)
            If Refused <> "" Then Return Refused
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's properties on the exchange (Accept CRS Bookings) that meet a reservation's
    ''' requirements, each Available (-1) when it is free for the stay, else 0. ReturnString says
    ''' why there is no list: the reservation is no longer offered to the company.
    ''' </summary>
    Public Function GetPropertiesAvailableForCylavioBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CylavioBookingID As Integer) As strucGetPropertiesAvailableForCylavioBookings
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
            Dim Result As New strucGetPropertiesAvailableForCylavioBookings With {.ReturnString = ""}
            Dim C As DataRow = ReservationOf(CylavioBookingID)
            If Not CBool(User("CylavioBookingsAllowed")) Then
                Result.ReturnString = "The Cylavio Reservation Services are not activated for this account."
            ElseIf C Is Nothing OrElse Not OfferedTo(C, UserID) Then
                Result.ReturnString = "This booking has already been taken or withdrawn."
            Else
                Dim Properties As DataTable = NewTable("Properties", "ID:Int32 MCPropertyName Bedrooms Sleeps Pool:Int32 Spa:Int32 GamesRoom:Int32 GasFree:Int32 Community:String Class:String Available:Int32")
                For Each P As DataRow In Store.PropertiesOf(UserID).Where(Function(R) Suits(R, C)).OrderBy(Function(R) Store.NameOfProperty(R))
                    Properties.Rows.Add(P("ID"), Store.NameOfProperty(P), P("Bedrooms"), P("Sleeps"), Flag(P("Pool")), Flag(P("Spa")), Flag(P("GamesRoom")), Flag(P("GasFree")),
                                        Store.LookupName("Communities", "Community", CInt(P("CommunityID"))), Store.LookupName("PropertyClasses", "Class", CInt(P("PropertyClass"))),
                                        Flag(Store.DatesFree(CInt(P("ID")), CDate(C("ArrivalDate")), CDate(C("DepartureDate")), 0)))
                Next
                Result.ReturnDS = Pack(Properties)
            End If
            Return Result
        End SyncLock
    End Function

    ''' <summary>
    ''' A company takes a reservation into one of its properties on the exchange that suits it and
    ''' is free: the booking is made there (category CRS) and the reservation waits for CRS to
    ''' confirm it. The new booking's ID, or 0 when the reservation or the property can't be had.
    ''' </summary>
    Public Function MCRequestCRSBooking(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffUserID As Integer, ByVal RequestedCylavioBookingID As Integer, ByVal PutInPropertyID As Integer) As Integer
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, MCUserID)
            Dim C As DataRow = ReservationOf(RequestedCylavioBookingID)
            Dim P As DataRow = Store.PropertiesOf(MCUserID).FirstOrDefault(Function(R) CInt(R("ID")) = PutInPropertyID)
            If Not CBool(User("CylavioBookingsAllowed")) OrElse C Is Nothing OrElse P Is Nothing OrElse Not OfferedTo(C, MCUserID) OrElse Not Suits(P, C) Then Return 0
            If Not Store.DatesFree(PutInPropertyID, CDate(C("ArrivalDate")), CDate(C("DepartureDate")), 0) Then Return 0

            Dim Bookings As DataTable = Store.Table("Bookings")
            Dim B As DataRow = Bookings.NewRow
            B("ID") = Store.NewID(Bookings)
            B("PropertyID") = PutInPropertyID
            B("Name") = C("GuestName")
            B("DateFrom") = CDate(C("ArrivalDate")).Date
            B("DateTo") = CDate(C("DepartureDate")).Date
            B("DateAdded") = Date.Now
            B("BookingCategory") = 56
            B("NumAdults") = C("NumGuests")
            B("BaseRentalAmount") = C("Rate")
            B("TotalCharge") = C("Rate")
            B("ImportedBookingRef") = C("Ref")
            B("CylavioBookingID") = C("ID")
            B("Comments") = C("Comments")
            Bookings.Rows.Add(B)

            C("PropertyID") = PutInPropertyID
            C("MCUserID") = MCUserID
            C("LiveBookingID") = B("ID")
            C("Confirmed") = 0
            Store.Save()
            Return CInt(B("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Confirms a requested reservation in the property it was requested for and tells the
    ''' company (CRS administrator). "" when confirmed.
    ''' </summary>
    Public Function CRSConfirmBooking(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer) As String
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, MCUserID)
            Dim C As DataRow = ReservationOf(CylavioBookingID)
            If C Is Nothing Then Return "There is no booking with ID " & CylavioBookingID
            If CInt(C("PropertyID")) = 0 Then Return "No management company has requested this booking."
            If CInt(C("Confirmed")) <> 0 Then Return "This booking is already confirmed."
            C("Confirmed") = -1
            SendToRequestingMC("Booking Confirmed", C, "")
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Takes a requested or confirmed reservation back from the company (CRS administrator): its
    ''' booking there is deleted, the company told why, and the reservation offered again. ""
    ''' when done.
    ''' </summary>
    Public Function CRSRejectBooking(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer, ByVal Reason As String) As String
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, MCUserID)
            Dim C As DataRow = ReservationOf(CylavioBookingID)
            If C Is Nothing Then Return "There is no booking with ID " & CylavioBookingID
            If CInt(C("PropertyID")) = 0 Then Return "No management company has requested this booking."
            SendToRequestingMC("Booking Rejected", C, If(Reason, ""))
            Dim Live As DataRow = Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(B) CInt(B("ID")) = CInt(C("LiveBookingID")))
            If Live IsNot Nothing Then Live.Delete()
            C("PropertyID") = 0
            C("MCUserID") = 0
            C("LiveBookingID") = 0
            C("Confirmed") = 0
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' E-mails every company CRS is activated for the reservations open to it from today on (CRS
    ''' administrator). "" when sent.
    ''' </summary>
    Public Function CRSNotifyMCsOfNewBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As String
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, UserID)
            For Each MC As DataRow In Store.Table("Users").Rows.Cast(Of DataRow).Where(Function(U) CBool(U("CylavioBookingsAllowed")))
                Dim Open As List(Of DataRow) = Store.Table("CylavioBookings").Rows.Cast(Of DataRow).
                    Where(Function(C) OfferedTo(C, CInt(MC("ID"))) AndAlso CDate(C("ArrivalDate")).Date >= Date.Today).OrderBy(Function(C) CDate(C("ArrivalDate"))).ToList
                If Open.Count = 0 Then Continue For
                Dim List As String = "<ul>" & String.Join("", Open.Select(Function(C) "<li>" & Format(C("ArrivalDate"), "dd MMM yyyy") & " - " & Format(C("DepartureDate"), "dd MMM yyyy") &
                                                                             ", " & CInt(C("Bedrooms")) & " bedrooms, " & CInt(C("NumGuests")) & " guests</li>")) & "</ul>"
                Store.SendCRSEmail("New Bookings Available", CStr(MC("Email")), New Dictionary(Of String, String) From {{"[BookingList]", List}})
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The companies CRS is activated for (ID, MCName), after "All MCs" (0), whom a reservation may
    ''' be offered to.
    ''' </summary>
    Public Function CRSGetApprovedMCs(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, UserID)
            Dim Result As New DataTable("MCs")
            Result.Columns.Add("ID", GetType(Integer))
            Result.Columns.Add("MCName", GetType(String))
            Result.Rows.Add(0, "All MCs")
            For Each MC As DataRow In Store.Table("Users").Rows.Cast(Of DataRow).Where(Function(U) CBool(U("CylavioBookingsAllowed"))).OrderBy(Function(U) CStr(U("mcname")))
                Result.Rows.Add(MC("ID"), MC("mcname"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The property a reservation was requested for, with its codes, features, company and photos
    ''' (CRS administrator, or an account that may list the reservation through
    ''' CRSAgentGetConfirmedBookingList).
    ''' </summary>
    Public Function CRSGetAdminPropertyDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer, ByVal PropertyID As Integer) As strucAdminPropertyDetails
        SyncLock Store.Lock
            Dim C As DataRow = ReservationOf(CylavioBookingID)
            If C Is Nothing OrElse Not CRSAgentGetConfirmedBookingList(Username, Password, MCUserID, CInt(C("Supplier"))).Tables(0).Rows.Cast(Of DataRow).Any(Function(R) CInt(R("ID")) = CylavioBookingID) Then CRSAdministrator(Username, Password, MCUserID)
            If C Is Nothing OrElse CInt(C("PropertyID")) <> PropertyID OrElse PropertyID = 0 Then Throw New Exception("This booking is not in that property.")
            Dim P As DataRow = Store.Table("Properties").Rows.Cast(Of DataRow).First(Function(R) CInt(R("ID")) = PropertyID)
            Dim MC As DataRow = Store.ManagingAccount(Store.UserByID(CInt(P("UserID"))))
            Dim Address As String = String.Join(", ", {"PropertyAddress1", "PropertyAddress2", "PropertyCity", "PropertyState", "propertyzipcode"}.
                                                          Select(Function(Name) CStr(P(Name)).Trim).Where(Function(S) S <> ""))
            Return New strucAdminPropertyDetails With {
                .PropertyID = PropertyID, .MCPropertyName = Store.NameOfProperty(P), .VillaAddress = Address, .VillaPhone = CStr(P("Telephone")),
                .LBC = CStr(P("LBC")), .GC = CStr(P("GC")), .AC = CStr(P("AC")), .Beds = CInt(P("Bedrooms")), .Sleeps = CInt(P("Sleeps")),
                .Bathrooms = CDec(P("Bathrooms")), .Community = Store.LookupName("Communities", "Community", CInt(P("CommunityID"))),
                .PropertyClass = Store.LookupName("PropertyClasses", "Class", CInt(P("PropertyClass"))), .Pool = CBool(P("Pool")), .Spa = CBool(P("Spa")),
                .GamesRoom = CBool(P("GamesRoom")), .GasFree = CBool(P("GasFree")), .MCName = CStr(MC("mcname")), .MCContactName = CStr(MC("mccontactname")),
                .MCTelephone = CStr(MC("MCTelephone")), .MCEmail = CStr(MC("MCEmail")), .dsImageList = CRSImagesOf(PropertyID)}
        End SyncLock
    End Function

    ''' <summary>
    ''' The photos (Images: ImageURL, Description, SortOrder) of a property on the exchange.
    ''' </summary>
    Public Function GetCRSImageList(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Return CRSImagesOf(PropertyID)
        End SyncLock
    End Function

    ''' <summary>
    ''' The confirmed reservations of one supplier (a tour operator's contact) with what was asked
    ''' for and what was allocated.
    ''' </summary>
    Public Function CRSAgentGetConfirmedBookingList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Bookings", "ID:Int32 CylavioBookingID:Int32 CRSBookingRef:String Ref:String GuestName:String ArrivalDate:DateTime DepartureDate:DateTime Nights:Int32 " &
                                                           "PropertyID:Int32 PropertyAddress1 CommunityRequested:String CommnityAllocated:String BedroomsRequested:Int32 BedroomsAllocated:Int32 ClassRequested:String ClassAllocated:String")
            For Each C As DataRow In Store.Table("CylavioBookings").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("Supplier")) = ContactID AndAlso CInt(R("Confirmed")) <> 0).OrderBy(Function(R) CDate(R("ArrivalDate")))
                Dim P As DataRow = Store.Table("Properties").Rows.Cast(Of DataRow).First(Function(R) CInt(R("ID")) = CInt(C("PropertyID")))
                Result.Rows.Add(C("ID"), C("ID"), C("Ref"), C("Ref"), C("GuestName"), C("ArrivalDate"), C("DepartureDate"), (CDate(C("DepartureDate")).Date - CDate(C("ArrivalDate")).Date).Days,
                                P("ID"), P("PropertyAddress1"), Store.LookupName("Communities", "Community", CInt(C("CommunityRequired"))), Store.LookupName("Communities", "Community", CInt(P("CommunityID"))),
                                C("Bedrooms"), P("Bedrooms"), Store.LookupName("PropertyClasses", "Class", CInt(C("PropertyClass"))), Store.LookupName("PropertyClasses", "Class", CInt(P("PropertyClass"))))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The CRS e-mail templates (EmailTemplates: ID, TemplateName, Subject, HTML).
    ''' </summary>
    Public Function GetCRSEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, MCUserID)
            Dim Templates As DataTable = Store.Table("CRSEmailTemplates").Copy
            Templates.TableName = "EmailTemplates"
            Return Pack(Templates)
        End SyncLock
    End Function

    Public Function SaveCRSEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, MCUserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim T As DataRow = Store.Table("CRSEmailTemplates").Rows.Cast(Of DataRow).FirstOrDefault(Function(X) CInt(X("ID")) = CInt(R("ID")))
                If T Is Nothing Then Return "There is no template with ID " & CInt(R("ID"))
                For Each Name As String In {"Subject", "HTML"}
                    If R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then T(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds the reservations of a CSV file (CRS administrator): one row each, its columns named as
    ''' the fields of a reservation (SupplierRef, TourOp, ArrivalDate, DepartureDate, GuestName,
    ''' NumGuests, Bedrooms, PropertyType, Comments, Pool, Spa, GamesRoom, GasFree, Community,
    ''' PropertyClass, Rate, CRS_Rate, MCVisibility, Supplier); missing ones stay empty. "" when
    ''' added, else what is wrong with which row (nothing is added then).
    ''' </summary>
    Public Function ImportHBBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Return "There are no bookings in the file."
            Dim Culture As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            Dim Reservations As New List(Of strucCylavioBooking)
            Dim Line As Integer = 1
            For Each R As DataRow In ds.Tables(0).Rows
                Line += 1
                Dim Value = Function(Name As String) As String
                                Return If(R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)), CStr(R(Name)).Trim, "")
                            End Function
                Dim Number = Function(Name As String) As Decimal
                                 Dim D As Decimal = 0D
                                 Decimal.TryParse(Value(Name), Globalization.NumberStyles.Number, Culture, D)
                                 Return D
                             End Function
                Dim Arrive, Depart As Date
                If Not Date.TryParse(Value("ArrivalDate"), Culture, Globalization.DateTimeStyles.None, Arrive) OrElse
                   Not Date.TryParse(Value("DepartureDate"), Culture, Globalization.DateTimeStyles.None, Depart) OrElse Depart <= Arrive Then
                    Return "Row " & Line & ": the arrival and departure dates are needed, the departure after the arrival."
                End If
                Dim Feature = Function(Name As String) As Integer
                                  Return If({"1", "-1", "yes", "true", "y"}.Contains(Value(Name).ToLowerInvariant), -1, 0)
                              End Function
                Reservations.Add(New strucCylavioBooking With {
                    .SupplierRef = Value("SupplierRef"), .TourOp = Value("TourOp"), .ArrivalDate = Arrive, .DepartureDate = Depart, .GuestName = Value("GuestName"),
                    .NumGuests = CInt(Number("NumGuests")), .Bedrooms = CInt(Number("Bedrooms")), .PropertyType = Value("PropertyType"), .Comments = Value("Comments"),
                    .Pool = Feature("Pool"), .Spa = Feature("Spa"), .GamesRoom = Feature("GamesRoom"), .GasFree = Feature("GasFree"), .Community = CInt(Number("Community")),
                    .PropertyClass = CInt(Number("PropertyClass")), .Rate = Number("Rate"), .CRS_Rate = Number("CRS_Rate"), .MCVisibility = CInt(Number("MCVisibility")),
                    .Supplier = CInt(Number("Supplier"))})
            Next
            For Each Reservation As strucCylavioBooking In Reservations
                AddReservation(Reservation, True)
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Function AddReservation(ByVal Details As strucCylavioBooking, ByVal Imported As Boolean) As Integer
        If Details.DepartureDate.Date <= Details.ArrivalDate.Date Then Throw New Exception("The departure date must be after the arrival date.")
        Dim T As DataTable = Store.Table("CylavioBookings")
        Dim C As DataRow = T.NewRow
        C("ID") = Store.NewID(T)
        C("Ref") = If(Details.SupplierRef, "")
        C("TourOp") = If(Details.TourOp, "")
        C("GuestName") = If(Details.GuestName, "")
        C("Type") = If(Details.PropertyType, "")
        C("Comments") = If(Details.Comments, "")
        C("DateAdded") = Date.Now
        C("ArrivalDate") = Details.ArrivalDate.Date
        C("DepartureDate") = Details.DepartureDate.Date
        C("NumGuests") = Details.NumGuests
        C("Bedrooms") = Details.Bedrooms
        C("PoolRequired") = If(Details.Pool <> 0, -1, 0)
        C("Spa") = If(Details.Spa <> 0, -1, 0)
        C("GamesRoom") = If(Details.GamesRoom <> 0, -1, 0)
        C("GasFree") = If(Details.GasFree <> 0, -1, 0)
        C("CommunityRequired") = Details.Community
        C("PropertyClass") = Details.PropertyClass
        C("Rate") = Details.Rate
        C("CRS_Rate") = Details.CRS_Rate
        C("MCVisibility") = Details.MCVisibility
        C("Supplier") = Details.Supplier
        C("Imported") = Imported
        T.Rows.Add(C)
        Return CInt(C("ID"))
    End Function

    Private Function DeleteReservation(ByVal C As DataRow) As String
        If CInt(C("PropertyID")) > 0 OrElse CInt(C("Confirmed")) <> 0 Then Return "This booking has been requested by an MC or confirmed in a property; reject it first."
        C.Delete()
        Return ""
    End Function

    ''' <summary>
    ''' The account if it administers CRS; anything else is refused with a fault.
    ''' </summary>
    Private Function CRSAdministrator(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataRow
        Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
        If Not CBool(User("CylavioBookingAdmin")) Then Throw New Exception("Only a CRS administrator may do this.")
        Return User
    End Function

    Private Function ReservationOf(ByVal ID As Integer) As DataRow
        Return Store.Table("CylavioBookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) R.RowState <> DataRowState.Deleted AndAlso CInt(R("ID")) = ID)
    End Function

    ''' <summary>
    ''' Whether a reservation is open and offered to the company.
    ''' </summary>
    Private Shared Function OfferedTo(ByVal C As DataRow, ByVal MCUserID As Integer) As Boolean
        Return CBool(C("Enabled")) AndAlso CInt(C("PropertyID")) = 0 AndAlso (CInt(C("MCVisibility")) = 0 OrElse CInt(C("MCVisibility")) = MCUserID)
    End Function

    ''' <summary>
    ''' Whether a property is on the exchange and has what a reservation asks for: the bedrooms,
    ''' room for the guests, each feature asked for, the community asked for and at least the class.
    ''' </summary>
    Private Shared Function Suits(ByVal P As DataRow, ByVal C As DataRow) As Boolean
        If Not CBool(P("AcceptCylavioBookings")) Then Return False
        If CInt(P("Bedrooms")) < CInt(C("Bedrooms")) OrElse CInt(P("Sleeps")) < CInt(C("NumGuests")) Then Return False
        If (CInt(C("PoolRequired")) <> 0 AndAlso Not CBool(P("Pool"))) OrElse (CInt(C("Spa")) <> 0 AndAlso Not CBool(P("Spa"))) OrElse
           (CInt(C("GamesRoom")) <> 0 AndAlso Not CBool(P("GamesRoom"))) OrElse (CInt(C("GasFree")) <> 0 AndAlso Not CBool(P("GasFree"))) Then Return False
        If CInt(C("CommunityRequired")) > 0 AndAlso CInt(P("CommunityID")) <> CInt(C("CommunityRequired")) Then Return False
        Return CInt(P("PropertyClass")) >= CInt(C("PropertyClass"))
    End Function

    ''' <summary>
    ''' A truth as the client's check boxes hold it: -1 or 0.
    ''' </summary>
    Private Shared Function Flag(ByVal Value As Object) As Integer
        Return If(CBool(Value), -1, 0)
    End Function

    Private Sub SendToRequestingMC(ByVal TemplateName As String, ByVal C As DataRow, ByVal Reason As String)
        Dim MC As DataRow = Store.UserByID(CInt(C("MCUserID")))
        Dim P As DataRow = Store.Table("Properties").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = CInt(C("PropertyID")))
        If MC Is Nothing Then Exit Sub
        Store.SendCRSEmail(TemplateName, CStr(MC("Email")), New Dictionary(Of String, String) From {
            {"[Ref]", CStr(C("Ref"))}, {"[GuestName]", CStr(C("GuestName"))}, {"[ArrivalDate]", Format(C("ArrivalDate"), "dd MMM yyyy")},
            {"[DepartureDate]", Format(C("DepartureDate"), "dd MMM yyyy")}, {"[PropertyName]", If(P Is Nothing, "", Store.NameOfProperty(P))}, {"[Reason]", Reason}})
    End Sub

    Private Function CRSImagesOf(ByVal PropertyID As Integer) As DataSet
        Dim Images As New DataTable("Images")
        Images.Columns.Add("ImageURL", GetType(String))
        Images.Columns.Add("Description", GetType(String))
        Images.Columns.Add("SortOrder", GetType(Integer))
        For Each I As DataRow In Store.Table("UploadedImages").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("PropertyID")) = PropertyID AndAlso CInt(R("BookingID")) = 0).OrderBy(Function(R) CInt(R("ID")))
            Images.Rows.Add(I("FileName"), I("Comments"), Images.Rows.Count + 1)
        Next
        Return Pack(Images)
    End Function

#End Region

#Region "PackLate bookings"

    ''' <summary>
    ''' The PackLate bookings (category PL) of every company arriving in the dates (CRS
    ''' administrator), the cancelled ones too with ShowCancelled.
    ''' </summary>
    Public Function GetPLBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ShowCancelled As Boolean, ByVal DateFrom As Date, ByVal DateTo As Date) As DataSet
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Bookings", "BookingID:Int32 PropertyID:Int32 MCPropertyName MCName:String Name DateFrom DateTo DateAdded Nights:Int32 Cancelled TotalPriceCurrency1:Decimal " &
                                                           "PackLateRate PackLateRateExTax CylavioCommission CylavioCommissionReceivedFromPacklate CRSPaidBySupplier DateCRSPaidBySupplier CRSSupplierPaymentRef " &
                                                           "CRSPaidMC DateCRSPaidMC CRSMCPaymentRef")
            For Each P As DataRow In Store.Table("Properties").Rows
                Dim MC As DataRow = Store.ManagingAccount(Store.UserByID(CInt(P("UserID"))))
                For Each B As DataRow In Store.Table("Bookings").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("PropertyID")) = CInt(P("ID")) AndAlso CInt(R("BookingCategory")) = 152 AndAlso
                                                                                                  InRange(R("DateFrom"), DateFrom, DateTo) AndAlso (ShowCancelled OrElse Not CBool(R("Cancelled"))))
                    Dim Row As DataRow = Result.NewRow
                    For Each C As DataColumn In Result.Columns
                        If B.Table.Columns.Contains(C.ColumnName) Then Row(C) = B(C.ColumnName)
                    Next
                    Row("BookingID") = B("ID")
                    Row("MCPropertyName") = Store.NameOfProperty(P)
                    Row("MCName") = If(MC Is Nothing, "", MC("mcname"))
                    Row("Nights") = (CDate(B("DateTo")).Date - CDate(B("DateFrom")).Date).Days
                    Row("TotalPriceCurrency1") = B("TotalCharge")
                    Result.Rows.Add(Row)
                Next
            Next
            Dim Ordered As DataTable = Result.Clone
            For Each R As DataRow In Result.Rows.Cast(Of DataRow).OrderBy(Function(X) CDate(X("DateFrom")))
                Ordered.ImportRow(R)
            Next
            Return Pack(Ordered)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the administrator's record of the PackLate bookings' rates, commission and payments.
    ''' </summary>
    Public Function SavePLBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            CRSAdministrator(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim B As DataRow = Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(X) CInt(X("ID")) = CInt(R("BookingID")) AndAlso CInt(X("BookingCategory")) = 152)
                If B Is Nothing Then Return "There is no PackLate booking with ID " & CInt(R("BookingID"))
                For Each Name As String In {"PackLateRate", "PackLateRateExTax", "CylavioCommission", "CylavioCommissionReceivedFromPacklate", "CRSPaidBySupplier",
                                            "DateCRSPaidBySupplier", "CRSSupplierPaymentRef", "CRSPaidMC", "DateCRSPaidMC", "CRSMCPaymentRef"}
                    If R.Table.Columns.Contains(Name) Then B(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Booking agents (old module)"

    ''' <summary>
    ''' The company's contacts marked as booking agents (ID: the contact's) with their logon and
    ''' terms.
    ''' </summary>
    Public Function GetBookingAgents(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = Store.Table("BookingAgents").Clone
            Result.Columns.Add("FileAs", GetType(String))
            For Each Contact As DataRow In Store.Table("Contacts").Rows.Cast(Of DataRow).Where(Function(C) CInt(C("MCUserID")) = UserID AndAlso CBool(C("BookingAgent"))).OrderBy(Function(C) CStr(C("FileAs")))
                Dim Agent As DataRow = AgentSettingsOf(CInt(Contact("ID")))
                Dim Row As DataRow = Result.Rows.Add(Agent.ItemArray)
                Row("ID") = Contact("ID")
                Row("MCUserID") = UserID
                Row("FileAs") = Contact("FileAs")
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed logons and terms of the company's booking agents. "" when saved.
    ''' </summary>
    Public Function SaveBookingAgents(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookingAgents As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If dsBookingAgents Is Nothing OrElse dsBookingAgents.Tables.Count = 0 Then Return ""
            For Each R As DataRow In dsBookingAgents.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim ID As Integer = CInt(R("ID"))
                If Not Store.Table("Contacts").Rows.Cast(Of DataRow).Any(Function(C) CInt(C("ID")) = ID AndAlso CInt(C("MCUserID")) = UserID AndAlso CBool(C("BookingAgent"))) Then
                    Return "There is no booking agent with ID " & ID
                End If
                If AgentUsernameTaken(If(R("AgentUsername"), "").ToString, ID) Then Return "This agent user name is already in use"
                Dim Agent As DataRow = AgentSettingsOf(ID)
                DataStore.CopyValues(R, Agent)
                Agent("MCUserID") = UserID
                If Agent.RowState = DataRowState.Detached Then
                    Agent("ID") = ID
                    Store.Table("BookingAgents").Rows.Add(Agent)
                End If
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Whether another booking agent (not the one of CurrentRowID) or an account has this user name.
    ''' </summary>
    Public Function DoesBookingAgentUsernameExist(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AgentUsername As String, ByVal CurrentRowID As Integer) As Boolean
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Return AgentUsernameTaken(AgentUsername, CurrentRowID)
        End SyncLock
    End Function

    ''' <summary>
    ''' Approves a booking an agent made that waits for the company's approval: the quote becomes
    ''' a booking, a departure clean is added for the company's default cleaner and, with
    ''' SendEmailToAgent, the agent is told. "" when approved.
    ''' </summary>
    Public Function ApprovePendingAgentBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal BookingAgentID As Integer, ByVal SendEmailToAgent As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = PendingAgentBookingOf(UserID, BookingID, PropertyID, BookingAgentID)
            If B Is Nothing Then Return "There is no pending agent booking with ID " & BookingID
            B("IsQuote") = False
            Dim Cleaner As Integer = Store.Table("MCSettings").Rows.Cast(Of DataRow).Where(Function(S) CInt(S("MCUserID")) = UserID).Select(Function(S) CInt(S("DefaultCleaner"))).FirstOrDefault
            Dim Cleans As DataTable = Store.Table("Cleans")
            Dim Clean As DataRow = Cleans.NewRow
            Clean("ID") = Store.NewID(Cleans)
            Clean("PropertyID") = PropertyID
            Clean("BookingID") = BookingID
            Clean("Date") = CDate(B("DateTo")).Date
            Clean("GuestName") = B("Name")
            Clean("CleanType") = 1
            Clean("CleanerID") = Cleaner
            Cleans.Rows.Add(Clean)
            If SendEmailToAgent Then TellAgent(UserID, B, "approved")
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Denies a booking an agent made that waits for approval: it is deleted and, with SendEmailToAgent, the agent
    ''' told. "" when deleted.
    ''' </summary>
    Public Function DeletePendingAgentBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal BookingAgentID As Integer, ByVal SendEmailToAgent As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = PendingAgentBookingOf(UserID, BookingID, PropertyID, BookingAgentID)
            If B Is Nothing Then Return "There is no pending agent booking with ID " & BookingID
            If SendEmailToAgent Then TellAgent(UserID, B, "declined")
            B.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' An agent's booking waiting for the company's approval: a quote an agent made on one of its
    ''' properties (as GetQuotesOrPendingAgentBookings lists them), or Nothing.
    ''' </summary>
    Private Function PendingAgentBookingOf(ByVal MCUserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal BookingAgentID As Integer) As DataRow
        Dim B As DataRow = Store.BookingOf(MCUserID, BookingID)
        If B Is Nothing OrElse CInt(B("PropertyID")) <> PropertyID OrElse CInt(B("ReferrerContactID")) <> BookingAgentID OrElse Not CBool(B("IsQuote")) OrElse
           CInt(B("BookingAgentUserID")) = 0 Then Return Nothing
        Return B
    End Function

    ''' <summary>
    ''' E-mails the agent's account that its booking was approved or declined.
    ''' </summary>
    Private Sub TellAgent(ByVal MCUserID As Integer, ByVal B As DataRow, ByVal Outcome As String)
        Dim Agent As DataRow = Store.UserByID(CInt(B("BookingAgentUserID")))
        If Agent Is Nothing OrElse CStr(Agent("Email")) = "" Then Exit Sub
        Dim Emails As DataTable = Store.Table("Emails")
        Emails.Rows.Add(Store.NewID(Emails), MCUserID, Agent("Email"), "Booking " & Outcome,
                        "Your booking for " & CStr(B("Name")) & ", " & Format(B("DateFrom"), "dd MMM yyyy") & " to " & Format(B("DateTo"), "dd MMM yyyy") & ", has been " & Outcome & ".", Date.Now)
    End Sub

    ''' <summary>
    ''' A booking agent's stored logon and terms, or a new row of the defaults (not yet added).
    ''' </summary>
    Private Function AgentSettingsOf(ByVal ContactID As Integer) As DataRow
        Dim T As DataTable = Store.Table("BookingAgents")
        Return If(T.Rows.Cast(Of DataRow).FirstOrDefault(Function(A) CInt(A("ID")) = ContactID), T.NewRow)
    End Function

    Private Function AgentUsernameTaken(ByVal AgentUsername As String, ByVal CurrentRowID As Integer) As Boolean
        Dim Name As String = If(AgentUsername, "").Trim
        If Name = "" Then Return False
        Return Store.Table("BookingAgents").Rows.Cast(Of DataRow).Any(Function(A) CInt(A("ID")) <> CurrentRowID AndAlso String.Equals(CStr(A("AgentUsername")).Trim, Name, StringComparison.OrdinalIgnoreCase)) OrElse
               Store.Table("Users").Rows.Cast(Of DataRow).Any(Function(U) String.Equals(CStr(U("UserName")), Name, StringComparison.OrdinalIgnoreCase))
    End Function

#End Region

#Region "SuperSite agents' properties"

    ''' <summary>
    ''' The properties the company lets one of its agents book, with its terms for each (ID: the
    ''' assignment's).
    ''' </summary>
    Public Function GetBookingAgentPropertyList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Return AgentPropertyList(Function(A) CInt(A("MCUserID")) = MCUserID AndAlso CInt(A("AgentUserID")) = AgentUserID)
        End SyncLock
    End Function

    ''' <summary>
    ''' The signed-in agent's view of the properties a supplier (a company) lets it book, with the
    ''' agent's markup, rate factor and switch.
    ''' </summary>
    Public Function GetSupplierPropertyList(ByVal Username As String, ByVal Password As String, ByVal AgentUserID As Integer, ByVal SupplierUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, AgentUserID)
            Return AgentPropertyList(Function(A) CInt(A("MCUserID")) = SupplierUserID AndAlso CInt(A("AgentUserID")) = AgentUserID)
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's properties not yet assigned to the agent (Selected False, PropertyID,
    ''' MCPropertyName).
    ''' </summary>
    Public Function GetAddAgentPropertyList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            AgentOf(MCUserID, AgentUserID)
            Dim Result As New DataTable("Properties")
            Result.Columns.Add("Selected", GetType(Boolean))
            Result.Columns.Add("PropertyID", GetType(Integer))
            Result.Columns.Add("MCPropertyName", GetType(String))
            For Each P As DataRow In UnassignedProperties(MCUserID, AgentUserID)
                Result.Rows.Add(False, P("ID"), Store.NameOfProperty(P))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Assigns the properties ticked (Selected) in the list to the agent. "" when done.
    ''' </summary>
    Public Function AddAgentProperty(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal dsPropertyList As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            AgentOf(MCUserID, AgentUserID)
            If dsPropertyList Is Nothing OrElse dsPropertyList.Tables.Count = 0 Then Return ""
            Dim Free As List(Of DataRow) = UnassignedProperties(MCUserID, AgentUserID)
            For Each R As DataRow In dsPropertyList.Tables(0).Rows
                If R.RowState = DataRowState.Deleted OrElse IsDBNull(R("Selected")) OrElse Not CBool(R("Selected")) Then Continue For
                Dim P As DataRow = Free.FirstOrDefault(Function(X) CInt(X("ID")) = CInt(R("PropertyID")))
                If P IsNot Nothing Then AssignProperty(MCUserID, AgentUserID, P)
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Assigns all the company's properties the agent doesn't have yet. "" when done.
    ''' </summary>
    Public Function AutoAllocatePropertiesToAgent(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            AgentOf(MCUserID, AgentUserID)
            For Each P As DataRow In UnassignedProperties(MCUserID, AgentUserID)
                AssignProperty(MCUserID, AgentUserID, P)
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Takes a property from the agent. "" when done.
    ''' </summary>
    Public Function DeleteAgentProperty(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal RowID As Integer, ByVal PropertyID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim A As DataRow = Store.Table("AgentProperties").Rows.Cast(Of DataRow).FirstOrDefault(Function(X) CInt(X("ID")) = RowID AndAlso CInt(X("MCUserID")) = MCUserID AndAlso
                                                                                                           CInt(X("AgentUserID")) = AgentUserID AndAlso CInt(X("PropertyID")) = PropertyID)
            If A Is Nothing Then Return "The agent does not have this property."
            A.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed terms of assigned properties: the company's (MCView: rate set,
    ''' description set and switches) or the signed-in agent's (markup, rate factor and its
    ''' switch). "" when saved.
    ''' </summary>
    Public Function SaveAgentPropertyList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsPropertyList As DataSet, ByVal MCView As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dsPropertyList Is Nothing OrElse dsPropertyList.Tables.Count = 0 Then Return ""
            Dim Names() As String = If(MCView, {"MCRateSetID", "DescriptionSetID", "UseDailyFloorRates", "IncludeMandatoryExtras", "MCEnableProperty", "AllowOnlineBooking"},
                                               {"AgentDailyMarkup", "AgentRateFactor", "AgentEnableProperty"})
            For Each R As DataRow In dsPropertyList.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim A As DataRow = Store.Table("AgentProperties").Rows.Cast(Of DataRow).FirstOrDefault(Function(X) CInt(X("ID")) = CInt(R("ID")) AndAlso
                                                                                                               CInt(X(If(MCView, "MCUserID", "AgentUserID"))) = MCUserID)
                If A Is Nothing Then Return "There is no agent property with ID " & CInt(R("ID"))
                For Each Name As String In Names
                    If R.Table.Columns.Contains(Name) Then A(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Function AgentPropertyList(ByVal Include As Func(Of DataRow, Boolean)) As DataSet
        Dim Result As DataTable = Store.Table("AgentProperties").Clone
        Result.Columns.Add("MCPropertyName", GetType(String))
        For Each A As DataRow In Store.Table("AgentProperties").Rows.Cast(Of DataRow).Where(Include)
            Dim P As DataRow = Store.Table("Properties").Rows.Cast(Of DataRow).FirstOrDefault(Function(X) CInt(X("ID")) = CInt(A("PropertyID")))
            If P Is Nothing Then Continue For
            Dim Row As DataRow = Result.Rows.Add(A.ItemArray)
            Row("MCPropertyName") = Store.NameOfProperty(P)
        Next
        Dim Ordered As DataTable = Result.Clone
        For Each R As DataRow In Result.Rows.Cast(Of DataRow).OrderBy(Function(X) CStr(X("MCPropertyName")))
            Ordered.ImportRow(R)
        Next
        Return Pack(Ordered)
    End Function

    ''' <summary>
    ''' The company's SuperSite agent of that account; anything else is refused with a fault.
    ''' </summary>
    Private Function AgentOf(ByVal MCUserID As Integer, ByVal AgentUserID As Integer) As DataRow
        Dim Agent As DataRow = Store.Table("SuperSiteAgents").Rows.Cast(Of DataRow).FirstOrDefault(Function(A) CInt(A("MCUserID")) = MCUserID AndAlso CInt(A("AgentUserID")) = AgentUserID)
        If Agent Is Nothing Then Throw New Exception("There is no agent with ID " & AgentUserID)
        Return Agent
    End Function

    Private Function UnassignedProperties(ByVal MCUserID As Integer, ByVal AgentUserID As Integer) As List(Of DataRow)
        Dim Assigned As New HashSet(Of Integer)(Store.Table("AgentProperties").Rows.Cast(Of DataRow).Where(Function(A) CInt(A("MCUserID")) = MCUserID AndAlso CInt(A("AgentUserID")) = AgentUserID).
                                                    Select(Function(A) CInt(A("PropertyID"))))
        Return Store.PropertiesOf(MCUserID).Where(Function(P) Not Assigned.Contains(CInt(P("ID")))).OrderBy(Function(P) Store.NameOfProperty(P)).ToList
    End Function

    Private Sub AssignProperty(ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal P As DataRow)
        Dim T As DataTable = Store.Table("AgentProperties")
        Dim A As DataRow = T.NewRow
        A("ID") = Store.NewID(T)
        A("MCUserID") = MCUserID
        A("AgentUserID") = AgentUserID
        A("PropertyID") = P("ID")
        A("MCRateSetID") = P("MCQuoteRateSetID")
        T.Rows.Add(A)
    End Sub

#End Region

#Region "Description sets, bookings made by and for agents"

    ''' <summary>
    ''' The description sets of the company's properties (ID, PropertyID, SetName).
    ''' </summary>
    Public Function GetDescriptionSets(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Properties As New HashSet(Of Integer)(Store.PropertiesOf(UserID).Select(Function(P) CInt(P("ID"))))
            Dim Sets As DataTable = Store.Table("DescriptionSets").Clone
            For Each R As DataRow In Store.Table("DescriptionSets").Rows.Cast(Of DataRow).Where(Function(S) Properties.Contains(CInt(S("PropertyID")))).OrderBy(Function(S) CInt(S("ID")))
                Sets.Rows.Add(R.ItemArray)
            Next
            Return Pack(Sets)
        End SyncLock
    End Function

    ''' <summary>
    ''' The bookings SuperSite agents (AgentUserID 0: any) made on the company's properties, booked
    ''' (DateBooked) or arriving in the dates.
    ''' </summary>
    Public Function GetReportBookingsMadeByAgent(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal DateBooked As Boolean, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Return AgentBookingsReport(Store.BookingsOf(MCUserID).Where(Function(X) CInt(X.Key("BookingAgentUserID")) > 0 AndAlso (AgentUserID = 0 OrElse CInt(X.Key("BookingAgentUserID")) = AgentUserID)),
                                       DateBooked, StartDate, EndDate)
        End SyncLock
    End Function

    ''' <summary>
    ''' The bookings the signed-in agent made on its suppliers' properties (MCUserID 0: any
    ''' supplier's), booked (DateBooked) or arriving in the dates.
    ''' </summary>
    Public Function GetReportBookingsMadeForSupplier(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal MCUserID As Integer, ByVal DateBooked As Boolean, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, LoggedOnUserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.Table("Properties").Rows.Cast(Of DataRow).ToDictionary(Function(P) CInt(P("ID")))
            Dim Made As New List(Of KeyValuePair(Of DataRow, DataRow))
            For Each B As DataRow In Store.Table("Bookings").Rows
                Dim P As DataRow = Nothing
                If CInt(B("BookingAgentUserID")) <> LoggedOnUserID OrElse Not Properties.TryGetValue(CInt(B("PropertyID")), P) Then Continue For
                If MCUserID > 0 AndAlso CInt(Store.ManagingAccount(Store.UserByID(CInt(P("UserID"))))("ID")) <> MCUserID Then Continue For
                Made.Add(New KeyValuePair(Of DataRow, DataRow)(B, P))
            Next
            Return AgentBookingsReport(Made, DateBooked, StartDate, EndDate)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the signed-in agent's references and paid flags of the bookings it made. "" when saved.
    ''' </summary>
    Public Function SaveBookingsMadeForSuppliers(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim B As DataRow = Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(X) CInt(X("ID")) = CInt(R("ID")) AndAlso CInt(X("BookingAgentUserID")) = UserID)
                If B Is Nothing Then Return "There is no booking with ID " & CInt(R("ID"))
                For Each Name As String In {"AgentBookingRef", "ReferrerPaid"}
                    If R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then B(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' One row a booking: its property and company, the agent, the nights, the rates and the
    ''' agent's commission (the rent less the net rate), in arrival order.
    ''' </summary>
    Private Function AgentBookingsReport(ByVal Bookings As IEnumerable(Of KeyValuePair(Of DataRow, DataRow)), ByVal DateBooked As Boolean, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        Dim Result As DataTable = NewTable("Bookings", "ID:Int32 VillaID:Int32 MCPropertyName PropertyAddress1 DateFrom DateTo Nights:Int32 Name ReferrerPaid DateAdded NetRentalRate BaseRentalAmount " &
                                                       "AgentBookingPaymentTakenBy AgentName:String MCName:String MCContactName:String AgentCommission:Decimal AgentBookingRef")
        For Each X As KeyValuePair(Of DataRow, DataRow) In Bookings.Where(Function(K) Not CBool(K.Key("IsQuote")) AndAlso InRange(K.Key(If(DateBooked, "DateAdded", "DateFrom")), StartDate, EndDate)).
                                                                   OrderBy(Function(K) CDate(K.Key("DateFrom")))
            Dim B As DataRow = X.Key
            Dim P As DataRow = X.Value
            Dim Agent As DataRow = Store.UserByID(CInt(B("BookingAgentUserID")))
            Dim MC As DataRow = Store.ManagingAccount(Store.UserByID(CInt(P("UserID"))))
            Result.Rows.Add(B("ID"), P("ID"), Store.NameOfProperty(P), P("PropertyAddress1"), B("DateFrom"), B("DateTo"), (CDate(B("DateTo")).Date - CDate(B("DateFrom")).Date).Days,
                            B("Name"), B("ReferrerPaid"), B("DateAdded"), B("NetRentalRate"), B("BaseRentalAmount"), B("AgentBookingPaymentTakenBy"),
                            If(Agent Is Nothing, "", CStr(Agent("mcname"))), MC("mcname"), MC("mccontactname"), CDec(B("BaseRentalAmount")) - CDec(B("NetRentalRate")), B("AgentBookingRef"))
        Next
        Return Pack(Result)
    End Function

#End Region

End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucCylavioBooking
    Public SupplierRef As String
    Public TourOp As String
    Public ArrivalDate As Date
    Public DepartureDate As Date
    Public GuestName As String
    Public NumGuests As Integer
    Public Bedrooms As Integer
    Public PropertyType As String
    Public Comments As String
    Public Pool As Integer
    Public Spa As Integer
    Public GamesRoom As Integer
    Public GasFree As Integer
    Public Community As Integer
    Public PropertyClass As Integer
    Public Rate As Decimal
    Public CRS_Rate As Decimal
    Public MCVisibility As Integer
    Public Supplier As Integer
End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucGetPropertiesAvailableForCylavioBookings
    Public ReturnString As String
    Public ReturnDS As DataSet
End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucAdminPropertyDetails
    Public PropertyID As Integer
    Public MCPropertyName As String
    Public VillaAddress As String
    Public VillaPhone As String
    Public LBC As String
    Public GC As String
    Public AC As String
    Public Beds As Integer
    Public Sleeps As Integer
    Public Bathrooms As Decimal
    Public Community As String
    Public PropertyClass As String
    Public Pool As Boolean
    Public Spa As Boolean
    Public GamesRoom As Boolean
    Public GasFree As Boolean
    Public MCName As String
    Public MCContactName As String
    Public MCTelephone As String
    Public MCEmail As String
    Public dsImageList As DataSet
End Class
