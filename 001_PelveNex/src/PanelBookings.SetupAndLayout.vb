' Sets up a bookings panel and saves and restores its main grid's layout. The constructor builds
' the controls and restores the grid layout. It then limits controls by the user's MC and auditing
' flags and fills the year, month and date pickers. LoadLayout and SaveLayout use the same XML
' file in the application data folder.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Layout
Imports PelveNex.CylavioWS
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Partial Public Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private ChangingRow As Boolean = False
    Dim dsPartyMembers As New DataSet
    Dim dsCleans As New DataSet
    Dim dsCleaners As New DataSet
    Dim dsCleanType As New DataSet
    Dim dsBookings As New DataSet
    Private BSBookedOptions As New BindingSource
    Private sBookedOptions As New StrucGetBookedQuoteAdditionsForBooking
    Private GroupExpandedState As New Dictionary(Of Integer, Boolean)
    Private bsTemplates As New BindingSource

    Sub New()
        General.ShowPleaseWait("Loading ...")
        InitializeComponent()
        tabBookings.Dock = DockStyle.Fill
        ' This runs after InitializeComponent because GridView1 must exist before a layout can be
        ' restored into it.
        LoadLayout()

        If Not General.eUser.MC Then
            radOwnerOrGuestConfirmation.SelectedIndex = 1
            radOwnerOrGuestConfirmation.Properties.Items(0).Enabled = False
            lblReferrer.Visible = False
            gleReferrer.Visible = False
            lblSupersiteAgent.Visible = False
            gleAgent.Visible = False

        End If

        ' Years are listed newest first, from four years past the current year down to 2006; in
        ' 2025 the list runs from 2029 to 2006.
        For i As Integer = DateTime.Today.Year + 4 To 2006 Step -1
            cmbPrintCalendarYear.Properties.Items.Add(i)
        Next
        cmbPrintCalendarMonth.EditValue = 1
        cmbPrintCalendarYear.EditValue = DateTime.Now.Year
        Dim dateVal As New DateTime(DateTime.Now.Year, DateTime.Now.Month, 1)

        DateNavigator1.DateTime = dateVal

        ' This gives sBookedOptions an empty DataSet, so its ds field is not Nothing.
        sBookedOptions.ds = New DataSet

        If General.eUser.EnableAuditing Then
            btnTrackChanges.Enabled = True
        Else
            btnTrackChanges.Enabled = False
        End If

        If General.eUser.MC Then
            tabClean.PageVisible = True
            btnPrintBooking.Visible = True
            mnuPrintBooking.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            tabClean.PageVisible = False
            btnPrintBooking.Visible = False

            mnuPrintBooking.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' The default filter starts four months before today, so 15 June gives 15 February.
        dtShowBookingsSince.EditValue = DateAdd(DateInterval.Month, -4, DateTime.Now.Date)

    End Sub

    Sub LoadLayout()
        Try
            If File.Exists(General.ApplicationDataFolder & "BookingsManagerLayout.xml") Then
                Dim fiSettings As New FileInfo(General.ApplicationDataFolder & "BookingsManagerLayout.xml")
                ' A zero-length file is skipped, and any error while restoring is caught and
                ' ignored, so construction continues with the designer layout.
                If fiSettings.Length > 0 Then GridView1.RestoreLayoutFromXml(General.ApplicationDataFolder & "BookingsManagerLayout.xml")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Sub SaveLayout()
        ' This overwrites the file that LoadLayout reads; no error handling is done here.
        GridView1.SaveLayoutToXml(General.ApplicationDataFolder & "BookingsManagerLayout.xml")
    End Sub

End Class
