<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelPropertyDetails
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBeds As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBaths As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cmbSleeps As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckPool As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckGamesRoom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit4 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckSpa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit6 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit5 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BSPropertyClass As System.Windows.Forms.BindingSource
    Friend WithEvents PictureEdit8 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckGasFree As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckConservationView As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckWaterView As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPetsAllowed As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckInternet As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckWifi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit7 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit9 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit10 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit11 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit12 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckCommunalPool As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit13 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit14 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckCommunalGym As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit15 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckGolfIncluded As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit16 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckGolfView As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckStroller As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit17 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit18 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckHighChair As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit19 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckCrib As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit20 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckBBQ As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckElectricFireplace As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckWoodBurningFireplace As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckWiredInternetAccess As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckSouthFacingPool As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPrivacyFence As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPacknPlay As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckGasFirePlace As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckFreeSolarHeatedPool As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckFreeCalls As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents navBedsGuestsBaths As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroupControlContainer2 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroupControlContainer4 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents navPool As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navInternet As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navKids As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents PictureEdit21 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit22 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit23 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit24 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents NavBarGroupControlContainer5 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents PictureEdit27 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit25 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit26 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckAirCon As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavBarGroupControlContainer6 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroupControlContainer7 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroupControlContainer8 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents PictureEdit28 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit29 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents navHeatingCooling As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navView As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navActivities As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navOtherFeatures As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents PictureEdit30 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit34 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckOutDoorHotTub As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit33 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckPoolAccess As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckIndoorHotTub As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit32 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckIndoorJacuzzi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit31 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckDVDPlayer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit43 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckCDPlayer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit42 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckTVInEveryBedroom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit41 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckBigScreenTV As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit40 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckVCR As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit39 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckVideoGames As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit38 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckPoolTable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit37 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckFoosballTable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit36 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckAirHockeyTable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit35 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit47 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckRockingChairs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit46 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckPavedParking As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit45 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckHairDryer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit44 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckGrill As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckFishing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit48 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckPrivatePoolHeatable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit49 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckSofaBed As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbTwinBeds As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFullBeds As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbQueenBeds As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbKingBeds As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckClubHouse As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckExtraBed As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckBeachOnSite As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavBarGroupControlContainer9 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents navFacilities As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents ckUnderFloorHeating As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckTennisCourts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckTableTennis As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckUnitAmenities As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckResortAmenities As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckLaundryOnSite As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckLaundryInUnit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckMicrowave As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckFullKitchen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPartialKitchen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckMiniKitchen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckSeaView As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit50 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit59 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit60 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit63 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit62 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit61 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit64 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit58 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit57 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit56 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit55 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit54 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit53 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit52 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit51 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit65 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckSideView As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckOceanFront As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckWheelChairAccessible As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckMotorCycle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckElevator As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckDock As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit66 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckDishwasher As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit72 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit71 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit70 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit69 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit68 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit67 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFloor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl

End Class
