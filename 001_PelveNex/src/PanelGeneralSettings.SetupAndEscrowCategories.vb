' Sets up the general settings panel's layout and binds its escrow category and cleaning cost
' grids. The constructor docks and hides bands and ties the AOA controls to
' General.eUser.AOAEnabed. The Load handler then calls LoadEscrowCategories. That method replaces
' the escrow and cleaning-cost DataSet fields with what VS returns for the General credentials,
' and binds each named table to its grid through a BindingSource.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler.iCalendar.Components
Imports DevExpress.XtraScheduler.VCalendar.Domain

Partial Public Class PanelGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim dsEscrowCategories As New DataSet
    Dim dsCleaningCosts As New DataSet
    Dim dsBookingRequirements As New DataSet
    Dim dsBookingCategories As New DataSet
    Dim dsDefaultBookingCategories As New DataSet
    Dim dsProps As New DataSet
    Dim dsMCSettings As New DataSet
    Dim dsTwilioSettings As New DataSet
    Dim dsAOACategories As New DataSet(), recordLastCategoryID, recordLastCategoryRank As Long

    Public Sub New()
        InitializeComponent()
        tbMCSettings.Dock = DockStyle.Fill
        pnlBookingCategoryColors.Dock = DockStyle.Fill
        bandLocation.Visible = False
        bandWebsite.Visible = False
        bandCleaning.Visible = False
        bandFinancial.Visible = False
        bandSupersites.Visible = False
        grpHourlyRate.Dock = DockStyle.Top
        grpPropertySize.Dock = DockStyle.Top
        ' All three AOA controls follow the same flag: the column and the move option are hidden
        ' and the tab is disabled, not removed.
        colAOACategory.Visible = General.eUser.AOAEnabed
        tbAOACategories.PageEnabled = General.eUser.AOAEnabed
        colAllowMoveOnBookingScheduler.Visible = General.eUser.AOAEnabed
    End Sub

    Private Sub PanelMCSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadEscrowCategories()
    End Sub
    Public Sub LoadEscrowCategories()
        Try
            Me.Cursor = Cursors.WaitCursor
            dsEscrowCategories = VS.GetEscrowCategories(General.Username, General.Password, General.UserID)
            ' The table is picked by name, so a result without an EscrowCategories table binds
            ' Nothing instead of failing here.
            BSEscrowCategories.DataSource = dsEscrowCategories.Tables("EscrowCategories")
            grdEscrowCategories.DataSource = BSEscrowCategories

            dsCleaningCosts = VS.MCGetCleaningCosts(General.Username, General.Password, General.UserID)
            BSCleaningCosts.DataSource = dsCleaningCosts.Tables("CleaningCosts")
            gridCleaningCosts.DataSource = BSCleaningCosts

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' Resetting here keeps the wait cursor from sticking when either call fails. A failure
            ' on the escrow call also leaves the cleaning-cost grid unloaded.
            Me.Cursor = Cursors.Default
            MsgBoxDX(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub


End Class
