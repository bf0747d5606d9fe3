Imports System.IO
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' An owner's way round the side menu: IP Restrictions shows the account's own setting, and the
''' 360 tour page opens again, for the next property, with that property's video.
''' </summary>
Public Class OwnerNavigationTests

    <Fact>
    Public Sub IPRestrictionsShowsTheOwnersSetting()
        SignedOut()
        Dim DataFile As String = NewDataFile("owner-ip-test")
        Dim Store As New CylavioServer.DataStore(DataFile)
        SeedOwner(Store)
        StartService(Store)
        Dim Closer As New MessageBoxCloser
        Try
            Dim Main As frmCylavio = MainForm()
            Main.Show()
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            Assert.Equal("5", Account.LogOn("selfowner", "pw-self", "", False))
            Assert.False(CBool(GeneralValue("DemoMode")))
            Click(Main, "btnUserAccount")
            ClickNav(Main, "navip")
            Dim Restrictions As Control = GeneralValue("pnlIPRestrictions")
            Assert.True(Restrictions.Visible)
            Dim RestrictIP As DevExpress.XtraEditors.CheckEdit = Member(Of DevExpress.XtraEditors.CheckEdit)(Restrictions, "ckRestrictIP")
            Assert.Equal(0, CInt(RestrictIP.EditValue))
            Assert.False(RestrictIP.Checked)
            Assert.Empty(Closer.Captions)
        Finally
            SignedOut()
            Closer.Dispose()
            File.Delete(DataFile)
        End Try
    End Sub

    <Fact>
    Public Sub The360TourPageOpensAgainForTheNextProperty()
        SignedOut()
        Dim DataFile As String = NewDataFile("owner-360-test")
        Dim Store As New CylavioServer.DataStore(DataFile)
        SeedOwner(Store)
        StartService(Store)
        Dim Closer As New MessageBoxCloser
        Try
            Dim Main As frmCylavio = MainForm()
            Main.Show()
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            Assert.Equal("5", Account.LogOn("selfowner", "pw-self", "", False))
            Click(Main, "btnWebsiteEditor")
            Closer.Captions.Clear()
            ClickNav(Main, "nav360")
            Dim YouTubeID As DevExpress.XtraEditors.BaseEdit = Edit(GeneralValue("pnl360Tour"), "txtYouTubeID")
            Assert.Equal("vid-sol", CStr(YouTubeID.EditValue))

            Member(Of DevExpress.XtraEditors.GridLookUpEdit)(Main, "PL").EditValue = 21
            Application.DoEvents()
            ClickNav(Main, "nav360")
            Assert.Equal(21, CInt(GeneralValue("PropertyID")))
            Assert.Equal("vid-luna", CStr(YouTubeID.EditValue))
            Assert.Equal(1, YouTubeID.DataBindings.Count)
            Assert.Empty(Closer.Captions)
        Finally
            SignedOut()
            Closer.Dispose()
            File.Delete(DataFile)
        End Try
    End Sub

    ''' <summary>
    ''' An owner of his own (no management company) with two properties.
    ''' </summary>
    Private Shared Sub SeedOwner(ByVal Store As CylavioServer.DataStore)
        SyncLock Store.Lock
            Store.Table("Users").Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                {"ID", 5}, {"UserName", "selfowner"}, {"Password", "pw-self"}, {"FirstName", "Sia"}, {"LastName", "Self"},
                {"Email", "sia@example.com"}, {"DateAdded", Date.Today.AddYears(-1)}}))
            Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                {"ID", 20}, {"UserID", 5}, {"PropertyName", "Casa Sol"}, {"YouTubeID", "vid-sol"}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
            Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                {"ID", 21}, {"UserID", 5}, {"PropertyName", "Casa Luna"}, {"YouTubeID", "vid-luna"}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
            Store.Save()
        End SyncLock
    End Sub

End Class
