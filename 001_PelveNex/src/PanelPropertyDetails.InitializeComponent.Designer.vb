Partial Class PanelPropertyDetails
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBeds = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBaths = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.cmbSleeps = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckPool = New DevExpress.XtraEditors.CheckEdit()
        Me.ckGamesRoom = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit4 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckSpa = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit6 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit5 = New DevExpress.XtraEditors.PictureEdit()
        Me.BSPropertyClass = New System.Windows.Forms.BindingSource(Me.components)
        Me.PictureEdit8 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckGasFree = New DevExpress.XtraEditors.CheckEdit()
        Me.ckConservationView = New DevExpress.XtraEditors.CheckEdit()
        Me.ckWaterView = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPetsAllowed = New DevExpress.XtraEditors.CheckEdit()
        Me.ckInternet = New DevExpress.XtraEditors.CheckEdit()
        Me.ckWifi = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit7 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit9 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit10 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit11 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit12 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckCommunalPool = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit13 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit14 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckCommunalGym = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit15 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckGolfIncluded = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit16 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckGolfView = New DevExpress.XtraEditors.CheckEdit()
        Me.ckStroller = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit17 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit18 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckHighChair = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit19 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckCrib = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit20 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckBBQ = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ckElectricFireplace = New DevExpress.XtraEditors.CheckEdit()
        Me.ckWoodBurningFireplace = New DevExpress.XtraEditors.CheckEdit()
        Me.ckWiredInternetAccess = New DevExpress.XtraEditors.CheckEdit()
        Me.ckSouthFacingPool = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPrivacyFence = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPacknPlay = New DevExpress.XtraEditors.CheckEdit()
        Me.ckGasFirePlace = New DevExpress.XtraEditors.CheckEdit()
        Me.ckFreeSolarHeatedPool = New DevExpress.XtraEditors.CheckEdit()
        Me.ckFreeCalls = New DevExpress.XtraEditors.CheckEdit()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.navBedsGuestsBaths = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.navPool = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navInternet = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navKids = New DevExpress.XtraNavBar.NavBarGroup()
        Me.PictureEdit21 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit22 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit23 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit24 = New DevExpress.XtraEditors.PictureEdit()
        Me.NavBarGroupControlContainer5 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.PictureEdit27 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit25 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit26 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckAirCon = New DevExpress.XtraEditors.CheckEdit()
        Me.NavBarGroupControlContainer6 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer7 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer8 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.PictureEdit28 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit29 = New DevExpress.XtraEditors.PictureEdit()
        Me.navHeatingCooling = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navView = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navActivities = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navOtherFeatures = New DevExpress.XtraNavBar.NavBarGroup()
        Me.PictureEdit30 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit34 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckOutDoorHotTub = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit33 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckPoolAccess = New DevExpress.XtraEditors.CheckEdit()
        Me.ckIndoorHotTub = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit32 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckIndoorJacuzzi = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit31 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckDVDPlayer = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit43 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckCDPlayer = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit42 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckTVInEveryBedroom = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit41 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckBigScreenTV = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit40 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckVCR = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit39 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckVideoGames = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit38 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckPoolTable = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit37 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckFoosballTable = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit36 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckAirHockeyTable = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit35 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit47 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckRockingChairs = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit46 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckPavedParking = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit45 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckHairDryer = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit44 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckGrill = New DevExpress.XtraEditors.CheckEdit()
        Me.ckFishing = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit48 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckPrivatePoolHeatable = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit49 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckSofaBed = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbTwinBeds = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFullBeds = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbQueenBeds = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbKingBeds = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ckClubHouse = New DevExpress.XtraEditors.CheckEdit()
        Me.ckExtraBed = New DevExpress.XtraEditors.CheckEdit()
        Me.ckBeachOnSite = New DevExpress.XtraEditors.CheckEdit()
        Me.NavBarGroupControlContainer9 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.navFacilities = New DevExpress.XtraNavBar.NavBarGroup()
        Me.ckUnderFloorHeating = New DevExpress.XtraEditors.CheckEdit()
        Me.ckTennisCourts = New DevExpress.XtraEditors.CheckEdit()
        Me.ckTableTennis = New DevExpress.XtraEditors.CheckEdit()
        Me.ckUnitAmenities = New DevExpress.XtraEditors.CheckEdit()
        Me.ckResortAmenities = New DevExpress.XtraEditors.CheckEdit()
        Me.ckLaundryOnSite = New DevExpress.XtraEditors.CheckEdit()
        Me.ckLaundryInUnit = New DevExpress.XtraEditors.CheckEdit()
        Me.ckMicrowave = New DevExpress.XtraEditors.CheckEdit()
        Me.ckFullKitchen = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPartialKitchen = New DevExpress.XtraEditors.CheckEdit()
        Me.ckMiniKitchen = New DevExpress.XtraEditors.CheckEdit()
        Me.ckSeaView = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit50 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit59 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit60 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit63 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit62 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit61 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit64 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit58 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit57 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit56 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit55 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit54 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit53 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit52 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit51 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit65 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckSideView = New DevExpress.XtraEditors.CheckEdit()
        Me.ckOceanFront = New DevExpress.XtraEditors.CheckEdit()
        Me.ckWheelChairAccessible = New DevExpress.XtraEditors.CheckEdit()
        Me.ckMotorCycle = New DevExpress.XtraEditors.CheckEdit()
        Me.ckElevator = New DevExpress.XtraEditors.CheckEdit()
        Me.ckDock = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit66 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckDishwasher = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit72 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit71 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit70 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit69 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit68 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit67 = New DevExpress.XtraEditors.PictureEdit()
        Me.txtArea = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFloor = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PictureEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGasFree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGamesRoom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSpa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPool.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeps.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBaths.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBeds.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSPropertyClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckWifi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckInternet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPetsAllowed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckWaterView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckConservationView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCommunalPool.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCommunalGym.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGolfIncluded.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGolfView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStroller.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckHighChair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCrib.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBBQ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckElectricFireplace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckWoodBurningFireplace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckWiredInternetAccess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSouthFacingPool.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrivacyFence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPacknPlay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGasFirePlace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFreeSolarHeatedPool.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFreeCalls.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.txtFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit65.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckExtraBed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSofaBed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTwinBeds.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFullBeds.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbQueenBeds.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbKingBeds.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        CType(Me.PictureEdit49.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrivatePoolHeatable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOutDoorHotTub.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPoolAccess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIndoorHotTub.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit32.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIndoorJacuzzi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        CType(Me.PictureEdit23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.PictureEdit24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer5.SuspendLayout()
        CType(Me.PictureEdit59.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUnderFloorHeating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit30.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit27.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAirCon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer6.SuspendLayout()
        CType(Me.PictureEdit72.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit71.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSideView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOceanFront.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit60.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSeaView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer7.SuspendLayout()
        CType(Me.PictureEdit63.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit62.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit61.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTennisCourts.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTableTennis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckClubHouse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFishing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit48.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDVDPlayer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit43.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCDPlayer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit42.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTVInEveryBedroom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit41.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBigScreenTV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckVCR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit39.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckVideoGames.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit38.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPoolTable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFoosballTable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAirHockeyTable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit35.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer8.SuspendLayout()
        CType(Me.PictureEdit64.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBeachOnSite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit28.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer9.SuspendLayout()
        CType(Me.PictureEdit70.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit69.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit68.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit67.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckWheelChairAccessible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMotorCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckElevator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit66.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDishwasher.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit58.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit57.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit56.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit55.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit54.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit53.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit52.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit51.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUnitAmenities.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckResortAmenities.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckLaundryOnSite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckLaundryInUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMicrowave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFullKitchen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPartialKitchen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMiniKitchen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit47.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRockingChairs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit46.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPavedParking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGrill.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit45.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit44.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckHairDryer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(64, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(150, 13)
        Me.LabelControl1.TabIndex = 80
        Me.LabelControl1.Text = "Number of Bedrooms"
        '
        'cmbBeds
        '
        Me.cmbBeds.EditValue = 0
        Me.cmbBeds.Location = New System.Drawing.Point(230, 11)
        Me.cmbBeds.Name = "cmbBeds"
        Me.cmbBeds.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBeds.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbBeds.Size = New System.Drawing.Size(51, 20)
        Me.cmbBeds.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(64, 46)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(150, 13)
        Me.LabelControl2.TabIndex = 81
        Me.LabelControl2.Text = "Number of Bathrooms"
        '
        'cmbBaths
        '
        Me.cmbBaths.EditValue = 0
        Me.cmbBaths.Location = New System.Drawing.Point(230, 43)
        Me.cmbBaths.Name = "cmbBaths"
        Me.cmbBaths.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBaths.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbBaths.Size = New System.Drawing.Size(51, 20)
        Me.cmbBaths.TabIndex = 1
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = My.Resources.Resources.icoNoOfBathrooms
        Me.PictureEdit2.Location = New System.Drawing.Point(8, 40)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Size = New System.Drawing.Size(44, 28)
        Me.PictureEdit2.TabIndex = 91
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.icoNoOfBedrooms
        Me.PictureEdit1.Location = New System.Drawing.Point(8, 8)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Size = New System.Drawing.Size(44, 28)
        Me.PictureEdit1.TabIndex = 90
        '
        'cmbSleeps
        '
        Me.cmbSleeps.EditValue = 0
        Me.cmbSleeps.Location = New System.Drawing.Point(230, 77)
        Me.cmbSleeps.Name = "cmbSleeps"
        Me.cmbSleeps.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeps.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.cmbSleeps.Size = New System.Drawing.Size(51, 20)
        Me.cmbSleeps.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(64, 80)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(150, 13)
        Me.LabelControl3.TabIndex = 82
        Me.LabelControl3.Text = "Sleeps (number of guests)"
        '
        'PictureEdit3
        '
        Me.PictureEdit3.EditValue = My.Resources.Resources.icoPool
        Me.PictureEdit3.Location = New System.Drawing.Point(9, 8)
        Me.PictureEdit3.Name = "PictureEdit3"
        Me.PictureEdit3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit3.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit3.TabIndex = 121
        '
        'ckPool
        '
        Me.ckPool.EditValue = 0
        Me.ckPool.Location = New System.Drawing.Point(65, 10)
        Me.ckPool.Name = "ckPool"
        Me.ckPool.Properties.Caption = "Private Pool"
        Me.ckPool.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPool.Properties.ValueChecked = -1
        Me.ckPool.Properties.ValueUnchecked = 0
        Me.ckPool.Size = New System.Drawing.Size(195, 19)
        Me.ckPool.TabIndex = 0
        '
        'ckGamesRoom
        '
        Me.ckGamesRoom.EditValue = 0
        Me.ckGamesRoom.Location = New System.Drawing.Point(65, 10)
        Me.ckGamesRoom.Name = "ckGamesRoom"
        Me.ckGamesRoom.Properties.Caption = "Games Room"
        Me.ckGamesRoom.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckGamesRoom.Properties.ValueChecked = -1
        Me.ckGamesRoom.Properties.ValueUnchecked = 0
        Me.ckGamesRoom.Size = New System.Drawing.Size(195, 19)
        Me.ckGamesRoom.TabIndex = 0
        '
        'PictureEdit4
        '
        Me.PictureEdit4.EditValue = My.Resources.Resources.icoJaccuzzi1
        Me.PictureEdit4.Location = New System.Drawing.Point(9, 42)
        Me.PictureEdit4.Name = "PictureEdit4"
        Me.PictureEdit4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit4.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit4.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit4.TabIndex = 122
        '
        'ckSpa
        '
        Me.ckSpa.EditValue = 0
        Me.ckSpa.Location = New System.Drawing.Point(65, 45)
        Me.ckSpa.Name = "ckSpa"
        Me.ckSpa.Properties.Caption = "Spa"
        Me.ckSpa.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckSpa.Properties.ValueChecked = -1
        Me.ckSpa.Properties.ValueUnchecked = 0
        Me.ckSpa.Size = New System.Drawing.Size(195, 19)
        Me.ckSpa.TabIndex = 1
        '
        'PictureEdit6
        '
        Me.PictureEdit6.EditValue = My.Resources.Resources.icoGamesRoom
        Me.PictureEdit6.Location = New System.Drawing.Point(9, 7)
        Me.PictureEdit6.Name = "PictureEdit6"
        Me.PictureEdit6.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit6.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit6.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit6.TabIndex = 102
        '
        'PictureEdit5
        '
        Me.PictureEdit5.EditValue = My.Resources.Resources.icoSleepGuest
        Me.PictureEdit5.Location = New System.Drawing.Point(8, 74)
        Me.PictureEdit5.Name = "PictureEdit5"
        Me.PictureEdit5.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit5.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit5.Size = New System.Drawing.Size(44, 28)
        Me.PictureEdit5.TabIndex = 92
        '
        'PictureEdit8
        '
        Me.PictureEdit8.EditValue = My.Resources.Resources.navGasFree20_v2
        Me.PictureEdit8.Location = New System.Drawing.Point(9, 45)
        Me.PictureEdit8.Name = "PictureEdit8"
        Me.PictureEdit8.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit8.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit8.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit8.TabIndex = 124
        '
        'ckGasFree
        '
        Me.ckGasFree.EditValue = 0
        Me.ckGasFree.Location = New System.Drawing.Point(65, 47)
        Me.ckGasFree.Name = "ckGasFree"
        Me.ckGasFree.Properties.Caption = "Gas Free"
        Me.ckGasFree.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckGasFree.Properties.ValueChecked = -1
        Me.ckGasFree.Properties.ValueUnchecked = 0
        Me.ckGasFree.Size = New System.Drawing.Size(195, 19)
        Me.ckGasFree.TabIndex = 1
        '
        'ckConservationView
        '
        Me.ckConservationView.EditValue = 0
        Me.ckConservationView.Location = New System.Drawing.Point(351, 10)
        Me.ckConservationView.Name = "ckConservationView"
        Me.ckConservationView.Properties.Caption = "Conservation View"
        Me.ckConservationView.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckConservationView.Properties.ValueChecked = -1
        Me.ckConservationView.Properties.ValueUnchecked = 0
        Me.ckConservationView.Size = New System.Drawing.Size(195, 19)
        Me.ckConservationView.TabIndex = 2
        '
        'ckWaterView
        '
        Me.ckWaterView.EditValue = 0
        Me.ckWaterView.Location = New System.Drawing.Point(65, 10)
        Me.ckWaterView.Name = "ckWaterView"
        Me.ckWaterView.Properties.Caption = "Water View"
        Me.ckWaterView.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckWaterView.Properties.ValueChecked = -1
        Me.ckWaterView.Properties.ValueUnchecked = 0
        Me.ckWaterView.Size = New System.Drawing.Size(195, 19)
        Me.ckWaterView.TabIndex = 0
        '
        'ckPetsAllowed
        '
        Me.ckPetsAllowed.EditValue = 0
        Me.ckPetsAllowed.Location = New System.Drawing.Point(65, 10)
        Me.ckPetsAllowed.Name = "ckPetsAllowed"
        Me.ckPetsAllowed.Properties.Caption = "Pets Allowed"
        Me.ckPetsAllowed.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPetsAllowed.Properties.ValueChecked = -1
        Me.ckPetsAllowed.Properties.ValueUnchecked = 0
        Me.ckPetsAllowed.Size = New System.Drawing.Size(195, 19)
        Me.ckPetsAllowed.TabIndex = 0
        '
        'ckInternet
        '
        Me.ckInternet.EditValue = 0
        Me.ckInternet.Location = New System.Drawing.Point(65, 10)
        Me.ckInternet.Name = "ckInternet"
        Me.ckInternet.Properties.Caption = "Internet Access"
        Me.ckInternet.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckInternet.Properties.ValueChecked = -1
        Me.ckInternet.Properties.ValueUnchecked = 0
        Me.ckInternet.Size = New System.Drawing.Size(195, 19)
        Me.ckInternet.TabIndex = 0
        '
        'ckWifi
        '
        Me.ckWifi.EditValue = 0
        Me.ckWifi.Location = New System.Drawing.Point(351, 10)
        Me.ckWifi.Name = "ckWifi"
        Me.ckWifi.Properties.Caption = "WiFi"
        Me.ckWifi.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckWifi.Properties.ValueChecked = -1
        Me.ckWifi.Properties.ValueUnchecked = 0
        Me.ckWifi.Size = New System.Drawing.Size(195, 19)
        Me.ckWifi.TabIndex = 2
        '
        'PictureEdit7
        '
        Me.PictureEdit7.EditValue = My.Resources.Resources.icoPetsAllowed
        Me.PictureEdit7.Location = New System.Drawing.Point(9, 8)
        Me.PictureEdit7.Name = "PictureEdit7"
        Me.PictureEdit7.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit7.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit7.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit7.TabIndex = 123
        '
        'PictureEdit9
        '
        Me.PictureEdit9.EditValue = My.Resources.Resources.icoInternet
        Me.PictureEdit9.Location = New System.Drawing.Point(9, 8)
        Me.PictureEdit9.Name = "PictureEdit9"
        Me.PictureEdit9.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit9.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit9.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit9.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit9.TabIndex = 117
        '
        'PictureEdit10
        '
        Me.PictureEdit10.EditValue = My.Resources.Resources.icoWiFi
        Me.PictureEdit10.Location = New System.Drawing.Point(301, 8)
        Me.PictureEdit10.Name = "PictureEdit10"
        Me.PictureEdit10.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit10.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit10.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit10.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit10.TabIndex = 118
        '
        'PictureEdit11
        '
        Me.PictureEdit11.EditValue = My.Resources.Resources.icoWaterView
        Me.PictureEdit11.Location = New System.Drawing.Point(9, 8)
        Me.PictureEdit11.Name = "PictureEdit11"
        Me.PictureEdit11.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit11.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit11.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit11.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit11.TabIndex = 104
        '
        'PictureEdit12
        '
        Me.PictureEdit12.EditValue = My.Resources.Resources.icoConservationView
        Me.PictureEdit12.Location = New System.Drawing.Point(301, 8)
        Me.PictureEdit12.Name = "PictureEdit12"
        Me.PictureEdit12.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit12.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit12.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit12.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit12.TabIndex = 105
        '
        'ckCommunalPool
        '
        Me.ckCommunalPool.EditValue = 0
        Me.ckCommunalPool.Location = New System.Drawing.Point(65, 79)
        Me.ckCommunalPool.Name = "ckCommunalPool"
        Me.ckCommunalPool.Properties.Caption = "Communal Pool"
        Me.ckCommunalPool.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckCommunalPool.Properties.ValueChecked = -1
        Me.ckCommunalPool.Properties.ValueUnchecked = 0
        Me.ckCommunalPool.Size = New System.Drawing.Size(195, 19)
        Me.ckCommunalPool.TabIndex = 2
        '
        'PictureEdit13
        '
        Me.PictureEdit13.EditValue = My.Resources.Resources.icoCommunalPool
        Me.PictureEdit13.Location = New System.Drawing.Point(9, 77)
        Me.PictureEdit13.Name = "PictureEdit13"
        Me.PictureEdit13.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit13.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit13.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit13.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit13.TabIndex = 123
        '
        'PictureEdit14
        '
        Me.PictureEdit14.EditValue = My.Resources.Resources.icoCommunalGym
        Me.PictureEdit14.Location = New System.Drawing.Point(9, 44)
        Me.PictureEdit14.Name = "PictureEdit14"
        Me.PictureEdit14.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit14.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit14.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit14.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit14.TabIndex = 103
        '
        'ckCommunalGym
        '
        Me.ckCommunalGym.EditValue = 0
        Me.ckCommunalGym.Location = New System.Drawing.Point(65, 46)
        Me.ckCommunalGym.Name = "ckCommunalGym"
        Me.ckCommunalGym.Properties.Caption = "Communal Gym"
        Me.ckCommunalGym.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckCommunalGym.Properties.ValueChecked = -1
        Me.ckCommunalGym.Properties.ValueUnchecked = 0
        Me.ckCommunalGym.Size = New System.Drawing.Size(195, 19)
        Me.ckCommunalGym.TabIndex = 1
        '
        'PictureEdit15
        '
        Me.PictureEdit15.EditValue = My.Resources.Resources.icoGolfIncluded
        Me.PictureEdit15.Location = New System.Drawing.Point(301, 7)
        Me.PictureEdit15.Name = "PictureEdit15"
        Me.PictureEdit15.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit15.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit15.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit15.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit15.TabIndex = 104
        '
        'ckGolfIncluded
        '
        Me.ckGolfIncluded.EditValue = 0
        Me.ckGolfIncluded.Location = New System.Drawing.Point(351, 10)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()

    End Sub
End Class
