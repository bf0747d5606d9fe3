''' <summary>
''' Shows audit trails of user changes to bookings, cleans, works orders, owner accounts and logons,
''' filtered by date range, staff member, property, row cap and change type. LoadData fills the
''' staff and property pickers, and btnLoad_Click reads them, so LoadData has to run before a load.
''' btnLoad_Click calls only the service method for the selected tab and binds the first returned
''' table to that tab's binding source. Checkbox and tab changes both rerun EnableDisableLoadButton,
''' so the load button's state always follows the current tab and change types.
''' </summary>
Public Class panelUserChangeTracking

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteFrom.EditValue = DateAdd(DateInterval.Day, -7, Date.Now)
        dteTo.EditValue = Date.Today
        ' From starts seven days before now. Capping both pickers at today keeps the range out of
        ' the future.
        dteFrom.Properties.MaxValue = Date.Today
        dteTo.Properties.MaxValue = Date.Today


    End Sub

    Public Sub LoadData()

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Load staff 

            Dim ds As DataSet = General.VS.GetStaffNames(General.Username, General.Password, General.UserID)
            ' The staff picker binds to the first table the service returns.
            Me.gleStaff.Properties.DataSource = ds.Tables(0)

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The cursor is reset here too, so a failed call does not leave the wait cursor
            ' showing.
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' The shared property list is copied so that the extra placeholder row is not added to
        ' General.dsPropertyList itself.
        Dim cloneds As DataSet = General.dsPropertyList.Copy
        Dim rNew As DataRow = cloneds.Tables(0).NewRow
        ' Add AllProperty row
        rNew("MCPropertyName") = " All Properties"
        ' When this row is picked, btnLoad_Click reads a PropertyID of 0 from it.
        rNew("ID") = "0"
        cloneds.Tables(0).Rows.InsertAt(rNew, 0)
        Me.gleProperty.Properties.DataSource = cloneds.Tables(0)

    End Sub

    Private Sub dteFrom_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dteFrom.EditValueChanged
        ' Setting the minimum here stops To from being set earlier than From.
        dteTo.Properties.MinValue = CDate(dteFrom.EditValue)
    End Sub

    Private Sub btnLoad_Click(sender As System.Object, e As System.EventArgs) Handles btnLoad.Click

        ' Convert DateTimes to just "Dates" as by default they are stored as local time.
        Dim df As Date = General.ConvertDateKindToUnspecified(dteFrom.DateTime)
        Dim dt As Date = General.ConvertDateKindToUnspecified(dteTo.DateTime)
        Dim StaffID As Integer
        Dim PropertyID As Integer
        ' Val reads the leading number of the text, so "12" gives 12 and text with no leading
        ' digits gives 0.
        StaffID = CInt(Val(gleStaff.EditValue.ToString))
        PropertyID = CInt(Val(gleProperty.EditValue.ToString))
        ' cmbTop's value is the maximum number of rows each audit call returns.
        Dim iMaxRows As Integer = CInt(cmbTop.EditValue)
        Dim bInserts As Boolean
        Dim bUpdates As Boolean
        Dim bDeletes As Boolean
        bInserts = ckInserts.Checked
        bUpdates = ckUpdates.Checked
        bDeletes = ckDeletes.Checked
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Only the selected tab's grid is refreshed. The other tabs keep whatever they last
            ' loaded.
            If Me.tabPages.SelectedTabPage Is Me.tbBookings Then
                Dim ds As DataSet = General.VS.GetBookingsAudit(General.Username, General.Password, General.UserID, StaffID, PropertyID, df, dt, iMaxRows, bInserts, bUpdates, bDeletes, 0)
                Me.BSBookings.DataSource = ds.Tables(0)
            End If
            If Me.tabPages.SelectedTabPage Is Me.tbCleans Then
                Dim ds As DataSet = General.VS.GetCleansAudit(General.Username, General.Password, General.UserID, StaffID, PropertyID, df, dt, iMaxRows, bInserts, bUpdates, bDeletes, 0, 0)
                Me.BSCleans.DataSource = ds.Tables(0)
            End If
            If Me.tabPages.SelectedTabPage Is Me.tbWorksOrders Then
                Dim ds As DataSet = General.VS.GetWOAudit(General.Username, General.Password, General.UserID, StaffID, PropertyID, df, dt, iMaxRows, bInserts, bUpdates, bDeletes, 0)
                Me.BSWorksOrders.DataSource = ds.Tables(0)
            End If
            If Me.tabPages.SelectedTabPage Is Me.tbOwnerAccounts Then
                Dim ds As DataSet = General.VS.GetOwnerAccountAudit(General.Username, General.Password, General.UserID, StaffID, PropertyID, df, dt, iMaxRows, bInserts, bUpdates, bDeletes, 0)
                Me.BSOwnerAccount.DataSource = ds.Tables(0)
            End If
            If Me.tabPages.SelectedTabPage Is Me.tbLogons Then
                ' The logon audit takes no property or change-type filters, so those controls have
                ' no effect on this tab.
                Dim ds As DataSet = General.VS.GetLogonAudit(General.Username, General.Password, General.UserID, StaffID, df, dt, iMaxRows)
                Me.BSLogons.DataSource = ds.Tables(0)
            End If

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting tracking data: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all three change-type checkboxes.
    ''' </summary>
    Private Sub ckDeletes_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckDeletes.CheckedChanged, ckUpdates.CheckedChanged, ckInserts.CheckedChanged
        EnableDisableLoadButton()
    End Sub

    Public Sub EnableDisableLoadButton()
        ' The logons tab always allows a load because its query ignores the change-type
        ' checkboxes. Every other tab needs at least one of them ticked.
        If Me.tabPages.SelectedTabPage Is Me.tbLogons Then
            Me.btnLoad.Enabled = True
        Else
            If ckDeletes.Checked Or ckInserts.Checked Or ckUpdates.Checked Then
                Me.btnLoad.Enabled = True
            Else
                Me.btnLoad.Enabled = False
            End If
        End If
    End Sub

    Private Sub tabPages_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPages.SelectedPageChanged
        EnableDisableLoadButton()
    End Sub
End Class
