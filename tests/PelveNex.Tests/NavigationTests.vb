Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The company's side menu opened as a user clicks it: the tax reports of a company that has set
''' up no tax region, the IP restrictions of its account, and the owner's account and inventory of
''' the chosen property that the company opens from Property Details.
''' </summary>
Public Class NavigationTests

    <Fact>
    Public Sub TheCompanyOpensTaxReportsIPRestrictionsAndItsOwnersViewsWithoutAnError()
        Using Job As New NavigationJob
            ' No tax region yet: the tourist and sales tax tabs show empty reports.
            ClickNav(Job.Main, "navTaxReports")
            Dim Tax As panelSalesTouristTaxReports = GeneralValue("pnlSalesTaxReports")
            Dim Tabs As DevExpress.XtraTab.XtraTabControl = Member(Of DevExpress.XtraTab.XtraTabControl)(Tax, "tabTax")
            Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Tax, "tbTouristTax")
            Assert.Equal(0, Member(Of BindingSource)(Tax, "BSScheduleA").Count)
            Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Tax, "tbSalesTax")
            Assert.Equal(0, Member(Of BindingSource)(Tax, "BSSalesTax").Count)
            Assert.Empty(Job.Boxes.Texts)

            ' IP restrictions shows the account's switch, off.
            Click(Job.Main, "btnUserAccount")
            ClickNav(Job.Main, "navIP")
            Dim IP As panelIPRestrictions = GeneralValue("pnlIPRestrictions")
            Assert.True(IP.Visible)
            Assert.False(Member(Of DevExpress.XtraEditors.CheckEdit)(IP, "ckRestrictIP").Checked)

            ' The owner's inventory and account of Villa Sol, opened by the company.
            Click(Job.Main, "btnPropertyDetails")
            ClickNav(Job.Main, "navOwnerinventory")
            Dim Inventory As PanelInventories = GeneralValue("pnlInventory")
            Assert.Equal({"Hair dryer"}, Member(Of BindingSource)(Inventory, "BSInventory").List.Cast(Of DataRowView).Select(Function(R) CStr(R("InventoryItem"))).ToArray)
            ClickNav(Job.Main, "navOwnerEscrow")
            ' (No month has been finalized, so the owner's view shows no month.)
            Assert.Equal({"Can not view selected month"}, Job.Boxes.Captions)
        End Using
    End Sub

    ''' <summary>
    ''' The company signed in on the main window as its office manager, past its licence check (in
    ''' this process only), with its data seeded; on Dispose signed out and its data file removed.
    ''' </summary>
    Private Class NavigationJob
        Inherits ServiceJob(Of MessageBoxCloser)

        Public ReadOnly Main As frmCylavio

        Public Sub New()
            MyBase.New("navigation-test", AddressOf Seed)
            Main = OfficeManagerSignedOn(Boxes.Captions, Boxes.Texts)
        End Sub

        ''' <summary>
        ''' A management company and its office manager (a SecureTrack staff user with every
        ''' right); its owner's property with a stay and an inventory item.
        ''' </summary>
        Private Shared Sub Seed(ByVal Store As CylavioServer.DataStore)
            SyncLock Store.Lock
                SeedCompanyAndOwner(Store)
                SeedOfficeManager(Store)
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", 10}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Sol"}, {"PropertyAddress1", "1 Beach Road"}, {"PropertyCity", "Sunville"},
                    {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                    {"ID", 100}, {"PropertyID", 10}, {"DateFrom", Date.Today}, {"DateTo", Date.Today.AddDays(7)}, {"Name", "Ann Guest"}, {"BaseRentalAmount", 700D}}))
                Store.Table("Inventory").Rows.Add(NewRow(Store, "Inventory", New Dictionary(Of String, Object) From {{"ID", 1}, {"PropertyID", 10}, {"InventoryItem", "Hair dryer"}}))
                Store.Save()
            End SyncLock
        End Sub
    End Class

End Class
