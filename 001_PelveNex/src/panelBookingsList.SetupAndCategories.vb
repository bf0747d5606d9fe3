' Sets up the bookings list panel with a default date window and grid layout, and fills the
' booking category source for the current user.
Imports System.Windows.Forms

Partial Public Class panelBookingsList
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim dsBookings As New DataSet

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.pnlBottomBar.Dock = DockStyle.Bottom
        Me.GridSplitContainer1.Dock = DockStyle.Fill
        ' The default filter spans two months before to two months after today.
        Me.dteStartDate.EditValue = DateAdd(DateInterval.Month, -2, Date.Today)
        Me.dteEndDate.EditValue = DateAdd(DateInterval.Month, 2, Date.Today)

        'Populate the BookingsList Gridview layout
        LoadBookingsListLayout()

        ' Exports the check column's stored value, while the grid shows it as Y or N.
        Me.RepositoryItemCheckEdit.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.RepositoryItemCheckEdit.DisplayValueChecked = "Y"
        Me.RepositoryItemCheckEdit.DisplayValueUnchecked = "N"
    End Sub

    Public Sub GetBookingCategories()
        Me.Cursor = Cursors.WaitCursor
        Dim ds As DataSet
        Try
            ds = General.VS.GetBookingCategories(General.UserID)
            ' Only the first table of the returned set is bound.
            BSBookingCategories.DataSource = ds.Tables(0)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading booking categories: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        ' Restores the cursor after success and after a caught error.
        Me.Cursor = Cursors.Default
    End Sub

End Class
