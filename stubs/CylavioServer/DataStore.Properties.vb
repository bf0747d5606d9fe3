' Stands in for 001's web service: the tables of the Properties job area.

Partial Public Class DataStore

    ''' <summary>
    ''' What the property panels bind beyond the columns above: the beds and the features (Property
    ''' Features), the company's own details of a property (MC Specific Property Details), the media
    ''' player, 360 tour and page-view fields, the AOA flags, the lock-box, alarm, gate and Wi-Fi
    ''' codes and tax accounts (Lock Codes) and the location fields (Property Name / Location); the
    ''' location lists; the suppliers among the contacts; the description sets of each property, the
    ''' AOA categories of each company, and the owners' own rate bands (USRate is the weekly rate;
    ''' Clash -1 marks a band that overlaps another).
    ''' </summary>
    Private Sub CreatePropertiesAreaTables()
        Dim T As DataTable

        T = Define("Properties")
        For Each Name As String In {"KingBeds", "QueenBeds", "FullBeds", "TwinBeds", "Area", "MediaPlayerID", "hits", "AOACategoryID"}
            Column(T, Name, GetType(Integer), 0)
        Next
        For Each Name As String In {"Floor", "bedroomconfiguration", "MC", "PropertyLink", "HP_360Tour", "YouTubeID",
                                    "LBC", "BLBC", "CLBC", "MLBC", "PLBC", "AC", "GC", "WiFiName", "WiFiCode", "SalesTaxAccount"}
            Column(T, Name, GetType(String), "")
        Next
        For Each Name As String In {"mc_cleaningfee", "MCCommission", "MCOverRideEscrowAmount"}
            Column(T, Name, GetType(Decimal), 0D)
        Next
        For Each Name As String In {"SofaBed", "ClubHouse", "BeachOnSite", "ExtraBed", "FullKitchen", "LaundryInUnit", "LaundryOnSite",
                                    "Microwave", "MiniKitchen", "PartialKitchen", "ResortAmenities", "SeaView", "TableTennis", "TennisCourts",
                                    "UnderFloorHeating", "UnitAmenities", "PrivatePoolHeatable", "Wifi", "PetsAllowed", "WaterView",
                                    "ConservationView", "GolfView", "CommunalPool", "CommunalGym", "GolfIncluded", "Stroller", "Crib",
                                    "HighChair", "BBQ", "ElectricFireplace", "FreeCalls", "FreeSolarHeatedPool", "GasFirePlace", "PacknPlay",
                                    "PrivacyFence", "SouthFacingPool", "WiredInternetAccess", "WoodBurningFireplace", "AirCon", "AirHockeyTable",
                                    "BigScreenTV", "CDPlayer", "DVDPlayer", "FoosballTable", "Grill", "HairDryer", "TVInEveryBedroom", "VCR",
                                    "IndoorJacuzzi", "IndoorHotTub", "OutDoorHotTub", "PavedParking", "PoolAccess", "PoolTable", "RockingChairs",
                                    "VideoGames", "Fishing", "Dishwasher", "Dock", "Elevator", "MotorCycle", "OceanFront", "SideView",
                                    "WheelChairAccessible", "mc_doestaxes", "AcceptCylavioBookings", "AcceptCRSDirectAgentBookings",
                                    "MCOverRideEscrow", "ForceClean", "PlayerStartPage", "showcontactform", "showownername",
                                    "showemailaddress", "showownerphone", "showpropertyaddress", "AOAProperty"}
            Column(T, Name, GetType(Boolean), False)
        Next
        Column(T, "ShowOnMCWebsite", GetType(Boolean), True)
        Column(T, "RentalHome", GetType(Boolean), True)

        ' Suppliers are the contacts marked Vendor.
        T = Define("Contacts")
        Column(T, "Vendor", GetType(Boolean), False)

        ' The location lists (countries, their states, the states' cities, the cities' communities),
        ' shared by all accounts.
        For Each Level As String() In {New String() {"Location_Countries", "Country", ""}, New String() {"Location_States", "State", "CountryID"},
                                       New String() {"Location_Cities", "City", "StateID"}}
            T = Define(Level(0))
            Column(T, "ID", GetType(Integer))
            If Level(2) <> "" Then Column(T, Level(2), GetType(Integer), 0)
            Column(T, Level(1), GetType(String), "")
        Next
        T = Define("Communities")
        Column(T, "CityID", GetType(Integer), 0)

        T = Define("Properties")
        For Each Name As String In {"propertycounty", "community"}
            Column(T, Name, GetType(String), "")
        Next
        For Each Name As String In {"Commercial", "Furnished", "LongTerm"}
            Column(T, Name, GetType(Boolean), False)
        Next
        For Each Name As String In {"LongTermMonthlyRent", "xco", "yco"}
            Column(T, Name, GetType(Decimal), 0D)
        Next

        T = Define("DescriptionSets")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "SetName", GetType(String), "")
        Column(T, "DefaultSet", GetType(Boolean), False)

        T = Define("AOACategories")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "Description", GetType(String), "")
        Column(T, "Rank", GetType(Integer), 0)

        T = Define("OwnerRates")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "DateFrom", GetType(Date))
        Column(T, "DateTo", GetType(Date))
        Column(T, "USRate", GetType(Decimal), 0D)
        Column(T, "UKRate", GetType(Decimal), 0D)
        Column(T, "Clash", GetType(Integer), 0)
    End Sub

End Class
