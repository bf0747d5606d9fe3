' Stands in for 001's web service: the tables of the Reservation Exchange job area (CRS, booking agents, SuperSites).

Partial Public Class DataStore

    ''' <summary>
    ''' The reservations offered on the Cylavio Reservation Services (CRS) with what a management
    ''' company requested for them, and the e-mails CRS sends; the live booking a reservation became
    ''' and the payments of CRS and PackLate bookings; the old-style booking agents (contacts) with
    ''' their logons; and the properties each SuperSite
    ''' agent may book with the company's and the agent's terms for each.
    ''' </summary>
    Private Sub CreateExchangeAreaTables()
        Dim T As DataTable

        ' The requirements, as the client's check boxes give them (-1 or 0), and the rates: Rate is
        ' what the company is paid, CRS_Rate what the tour operator pays. MCVisibility 0 offers the
        ' reservation to every company, else to that company only; Supplier is a contact of the
        ' administrator. PropertyID is the property a company requested it for (0: none yet),
        ' LiveBookingID the booking made there; Confirmed -1 once the administrator confirmed it.
        T = Define("CylavioBookings")
        Column(T, "ID", GetType(Integer))
        For Each Name As String In {"Ref", "TourOp", "GuestName", "Type", "Comments", "CRSMCPaymentRef"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "DateAdded", GetType(Date))
        Column(T, "ArrivalDate", GetType(Date))
        Column(T, "DepartureDate", GetType(Date))
        Column(T, "DateCRSPaidMC", GetType(Date))
        For Each Name As String In {"NumGuests", "Bedrooms", "PoolRequired", "Spa", "GamesRoom", "GasFree", "CommunityRequired", "PropertyClass",
                                    "MCVisibility", "Supplier", "PropertyID", "MCUserID", "LiveBookingID", "Confirmed", "TourOpPaidCRS", "CRSPaidMC"}
            Column(T, Name, GetType(Integer), 0)
        Next
        Column(T, "Rate", GetType(Decimal), 0D)
        Column(T, "CRS_Rate", GetType(Decimal), 0D)
        Column(T, "Enabled", GetType(Boolean), True)
        Column(T, "Imported", GetType(Boolean), False)

        ' The e-mails CRS sends, HTML with tags such as [GuestName].
        T = Define("CRSEmailTemplates")
        Column(T, "ID", GetType(Integer))
        Column(T, "TemplateName", GetType(String), "")
        Column(T, "Subject", GetType(String), "")
        Column(T, "HTML", GetType(String), "")
        If T.Rows.Count = 0 Then
            T.Rows.Add(1, "Booking Confirmed", "CRS booking [Ref] confirmed",
                       "<p>The CRS booking [Ref] for [GuestName], [ArrivalDate] to [DepartureDate], is confirmed in [PropertyName].</p>")
            T.Rows.Add(2, "Booking Rejected", "CRS booking [Ref] rejected",
                       "<p>The CRS booking [Ref] for [GuestName], [ArrivalDate] to [DepartureDate], has been removed from [PropertyName].</p><p>[Reason]</p>")
            T.Rows.Add(3, "New Bookings Available", "New CRS bookings available",
                       "<p>These CRS bookings are available:</p>[BookingList]")
        End If

        ' PackLate and CRS bookings in the companies' properties: the rates, Cylavio's commission
        ' and who has paid whom.
        T = Define("Bookings")
        For Each Name As String In {"PackLateRate", "PackLateRateExTax", "CylavioCommission"}
            Column(T, Name, GetType(Decimal), 0D)
        Next
        For Each Name As String In {"CylavioCommissionReceivedFromPacklate", "CRSPaidBySupplier", "CRSPaidMC"}
            Column(T, Name, GetType(Boolean), False)
        Next
        Column(T, "DateCRSPaidBySupplier", GetType(Date))
        Column(T, "DateCRSPaidMC", GetType(Date))
        Column(T, "CRSSupplierPaymentRef", GetType(String), "")
        Column(T, "CRSMCPaymentRef", GetType(String), "")
        Column(T, "CylavioBookingID", GetType(Integer), 0)
        Column(T, "AgentBookingPaymentTakenBy", GetType(String), "")

        ' An old-style booking agent is a contact marked BookingAgent; its logon and terms, by the
        ' contact's ID.
        T = Define("BookingAgents")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "AgentUsername", GetType(String), "")
        Column(T, "AgentPassword", GetType(String), "")
        Column(T, "PercentDiscount", GetType(Decimal), 0D)
        Column(T, "RequireMCApproval", GetType(Boolean), True)
        Column(T, "Locked", GetType(Boolean), False)

        ' A property a company lets one of its SuperSite agents book: the company's rate set,
        ' description set and switches, and the agent's markup, rate factor and own switch.
        ' AllowOnlineBooking null: as the company's default.
        T = Define("AgentProperties")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "AgentUserID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "MCRateSetID", GetType(Integer), 0)
        Column(T, "DescriptionSetID", GetType(Integer), 0)
        For Each Name As String In {"UseDailyFloorRates", "IncludeMandatoryExtras"}
            Column(T, Name, GetType(Boolean), False)
        Next
        Column(T, "MCEnableProperty", GetType(Boolean), True)
        Column(T, "AgentEnableProperty", GetType(Boolean), True)
        Column(T, "AllowOnlineBooking", GetType(Boolean))
        Column(T, "AgentDailyMarkup", GetType(Decimal), 0D)
        Column(T, "AgentRateFactor", GetType(Decimal), 1D)
    End Sub

    ''' <summary>
    ''' Sends (into Emails) a CRS e-mail from its template; each tag takes its value.
    ''' </summary>
    Public Sub SendCRSEmail(ByVal TemplateName As String, ByVal ToAddress As String, ByVal Tags As Dictionary(Of String, String))
        If Trim(ToAddress) = "" Then Exit Sub
        Dim Template As DataRow = Table("CRSEmailTemplates").Rows.Cast(Of DataRow).First(Function(R) CStr(R("TemplateName")) = TemplateName)
        Dim Subject As String = CStr(Template("Subject"))
        Dim Body As String = CStr(Template("HTML"))
        For Each Tag As KeyValuePair(Of String, String) In Tags
            Subject = Subject.Replace(Tag.Key, Tag.Value)
            Body = Body.Replace(Tag.Key, Tag.Value)
        Next
        AddEmail(0, ToAddress, Subject, Body)
    End Sub

End Class
