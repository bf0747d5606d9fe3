' Signs on as an owner with no management company and walks the side menu as that user. Both tests
' seed the same two properties of user 5 through SeedOwner, inside a ServiceJob whose closer
' records message boxes. The tests open a module button, then its nav link, then find the panel
' through its general value. The 360 test also switches the property chooser and reopens the page,
' checking that the same editor now shows the other property's video and still has a single
' binding.
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' An owner's way round the side menu: IP Restrictions shows the account's own setting, and the
''' 360 tour page opens again, for the next property, with that property's video.
''' </summary>
Public Class OwnerNavigationTests

    <Fact>
    Public Sub IPRestrictionsShowsTheOwnersSetting()
        Using Job As New ServiceJob(Of MessageBoxCloser)("owner-ip-test", AddressOf SeedOwner)
            Dim Main As frmCylavio = SelfOwnerSignedOn()
            ' DemoMode is off, so the panel reads the signed-on account rather than demo data.
            Assert.False(CBool(GeneralValue("DemoMode")))
            Click(Main, "btnUserAccount")
            ClickNav(Main, "navip")
            Dim Restrictions As Control = GeneralValue("pnlIPRestrictions")
            Assert.True(Restrictions.Visible)
            Dim RestrictIP As DevExpress.XtraEditors.CheckEdit = Member(Of DevExpress.XtraEditors.CheckEdit)(Restrictions, "ckRestrictIP")
            ' The setting comes through as the integer 0 and leaves the box unchecked.
            Assert.Equal(0, CInt(RestrictIP.EditValue))
            Assert.False(RestrictIP.Checked)
            Assert.Empty(Job.Boxes.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub The360TourPageOpensAgainForTheNextProperty()
        Using Job As New ServiceJob(Of MessageBoxCloser)("owner-360-test", AddressOf SeedOwner)
            Dim Main As frmCylavio = SelfOwnerSignedOn()
            Click(Main, "btnWebsiteEditor")
            ' Messages from opening the module are cleared so that only the nav page's messages
            ' are checked.
            Job.Boxes.Captions.Clear()
            ClickNav(Main, "nav360")
            Dim YouTubeID As DevExpress.XtraEditors.BaseEdit = Edit(GeneralValue("pnl360Tour"), "txtYouTubeID")
            Assert.Equal("vid-sol", CStr(YouTubeID.EditValue))

            Member(Of DevExpress.XtraEditors.GridLookUpEdit)(Main, "PL").EditValue = 21
            ' DoEvents lets the chooser's change handlers run before the page is reopened.
            Application.DoEvents()
            ClickNav(Main, "nav360")
            Assert.Equal(21, CInt(GeneralValue("PropertyID")))
            ' The editor instance held from the first opening now shows the second property's
            ' video, so the panel is reused, not rebuilt.
            Assert.Equal("vid-luna", CStr(YouTubeID.EditValue))
            ' Reopening leaves one binding on the editor rather than adding a second.
            Assert.Equal(1, YouTubeID.DataBindings.Count)
            Assert.Empty(Job.Boxes.Captions)
        End Using
    End Sub

    ''' <summary>
    ''' An owner of his own (no management company) with two properties.
    ''' </summary>
    Private Shared Sub SeedOwner(ByVal Store As CylavioServer.DataStore)
        ' Called before this method takes the lock; the two rows below are added and saved under
        ' it.
        SeedSelfOwner(Store)
        SyncLock Store.Lock
            Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                {"ID", 20}, {"UserID", 5}, {"PropertyName", "Casa Sol"}, {"YouTubeID", "vid-sol"}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
            Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                {"ID", 21}, {"UserID", 5}, {"PropertyName", "Casa Luna"}, {"YouTubeID", "vid-luna"}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
            Store.Save()
        End SyncLock
    End Sub

End Class
