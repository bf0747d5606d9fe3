' Lists works orders in a DevExpress grid and lets the user add, edit, colour-code and save them,
' in one of two modes chosen by OwnerMode. GetWorksOrders reapplies the mode's column rules, then
' loads works orders, staff and escrow categories through VS and binds the works orders through
' BSWorksOrders. SaveWorksOrders commits the pending grid edit and sends only the changed rows
' back, accepting them locally when the reply is empty. Set OwnerMode before calling LoadLayout,
' SaveLayout or GetWorksOrders, because each reads it when called and the two modes use separate
' layout files.
Option Explicit On

Imports System
Imports System.IO
Imports System.Data
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class PanelWorksOrders
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Read at call time by the layout, column, fetch, validation and save code, so changing it
    ''' takes effect on the next call. The constructor applies the column rules while it still has
    ''' its default False.
    ''' </summary>
    Public OwnerMode As Boolean = False
    ''' <summary>
    ''' Replaced by each GetWorksOrders call. SaveWorksOrders takes its changes from whichever
    ''' DataSet the field holds at that moment.
    ''' </summary>
    Public dsWorksOrders As New DataSet

    Sub New()
        InitializeComponent()
        LayoutControl1.Dock = DockStyle.Fill
        dteStart.EditValue = Date.Today.Date
        ' DateAdd moves the calendar month, so a start on the 31st gives an end on the last day of
        ' a shorter month three months later.
        dteEnd.EditValue = DateAdd(DateInterval.Month, 3, Date.Today)
        ' The lower bound is taken from the start value at construction, so the end date cannot be
        ' set before today.
        dteEnd.Properties.MinValue = dteStart.EditValue
        If eUser.EnableAuditing = True Then
            btnTrackChanges.Enabled = True
        Else
            btnTrackChanges.Enabled = False
        End If

        'Enable or disable certain controls
        ShowHideOptions()
    End Sub

    'Layout
    Public Sub LoadLayout()
        If OwnerMode = True Then
            ' Each mode restores its own XML file, so the two modes keep separate column
            ' arrangements. If the file is missing, the grid keeps its designer layout.
            If File.Exists(ApplicationDataFolder & "WorksOrderLayout.xml") = True Then GridViewWorksOrders.RestoreLayoutFromXml(ApplicationDataFolder & "WorksOrderLayout.xml")
        Else
            If File.Exists(ApplicationDataFolder & "WorksOrderMCLayout.xml") = True Then GridViewWorksOrders.RestoreLayoutFromXml(ApplicationDataFolder & "WorksOrderMCLayout.xml")
        End If
    End Sub
    Public Sub SaveLayout()
        If OwnerMode = True Then
            ' This overwrites only the current mode's file. Call it under the same OwnerMode that
            ' LoadLayout used, or one mode's layout ends up in the other's file.
            GridViewWorksOrders.SaveLayoutToXml(ApplicationDataFolder & "WorksOrderLayout.xml")
        Else
            GridViewWorksOrders.SaveLayoutToXml(ApplicationDataFolder & "WorksOrderMCLayout.xml")
        End If
    End Sub

    Public Sub ShowHideOptions()
        ' BeginUpdate and EndUpdate batch the many column changes into a single repaint.
        GridViewWorksOrders.BeginUpdate()
        If OwnerMode = True Then
            ' Owner mode hides cost, markup, tax, escrow and staff columns.
            GridViewWorksOrders.Columns("MCComments").Visible = False
            GridViewWorksOrders.Columns("MCPropertyName").Visible = False
            GridViewWorksOrders.Columns("WOEscrowCharge").Visible = False
            GridViewWorksOrders.Columns("InEscrow").Visible = False
            GridViewWorksOrders.Columns("WOMileage").Visible = False
            GridViewWorksOrders.Columns("WOTimeTaken").Visible = False
            GridViewWorksOrders.Columns("CleanerContactID").Visible = False
            GridViewWorksOrders.Columns("WOVisibleToOwner").Visible = False
            GridViewWorksOrders.Columns("WOCostPrice").Visible = False
            GridViewWorksOrders.Columns("Markup").Visible = False
            GridViewWorksOrders.Columns("WOSalesTaxAmount").Visible = False
            GridViewWorksOrders.Columns("WOSalesTaxDate").Visible = False
            WOEscrowCategory.Visible = False
            colDateAdded.Visible = False

            ' Also hiding these columns from the customization form stops the user dragging them
            ' back into view.
            GridViewWorksOrders.Columns("MCComments").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("MCPropertyName").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("WOEscrowCharge").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("InEscrow").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("WOMileage").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("WOTimeTaken").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("CleanerContactID").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("WOVisibleToOwner").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("WOCostPrice").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("Markup").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("WOSalesTaxAmount").OptionsColumn.ShowInCustomizationForm = False
            GridViewWorksOrders.Columns("WOSalesTaxDate").OptionsColumn.ShowInCustomizationForm = False
            colDateAdded.OptionsColumn.ShowInCustomizationForm = False
            WOEscrowCategory.OptionsColumn.ShowInCustomizationForm = False

            ' Owners can see these four fields but cannot edit them in the grid.
            GridViewWorksOrders.Columns("IsComplete").OptionsColumn.AllowEdit = False
            GridViewWorksOrders.Columns("Subject").OptionsColumn.AllowEdit = False
            GridViewWorksOrders.Columns("DateFrom").OptionsColumn.AllowEdit = False
            GridViewWorksOrders.Columns("DateTo").OptionsColumn.AllowEdit = False

            btnDeleteWorksOrder.Enabled = False
            btnPrintSelected.Enabled = False

            ' In owner mode the works order panel follows BookingsOnly.
            If BookingsOnly = True Then
                pnlWorksOrder.Enabled = False
            Else
                pnlWorksOrder.Enabled = True
            End If

            grpOwnerAccount.Visible = False
            btnWOSummaryList.Enabled = False
            btnPrintMarkups.Visible = False
        Else
            ' Every column and button changed in the owner branch is restored here, so calling the
            ' method again after switching OwnerMode off reverts the grid.
            GridViewWorksOrders.Columns("MCComments").Visible = True
            GridViewWorksOrders.Columns("MCPropertyName").Visible = True
            GridViewWorksOrders.Columns("WOEscrowCharge").Visible = True
            GridViewWorksOrders.Columns("InEscrow").Visible = True
            GridViewWorksOrders.Columns("WOMileage").Visible = True
            GridViewWorksOrders.Columns("WOTimeTaken").Visible = True
            GridViewWorksOrders.Columns("CleanerContactID").Visible = True
            GridViewWorksOrders.Columns("WOVisibleToOwner").Visible = True
            GridViewWorksOrders.Columns("WOCostPrice").Visible = True
            GridViewWorksOrders.Columns("Markup").Visible = True
            GridViewWorksOrders.Columns("WOSalesTaxAmount").Visible = True
            GridViewWorksOrders.Columns("WOSalesTaxDate").Visible = True
            WOEscrowCategory.Visible = True
            colDateAdded.Visible = True

            GridViewWorksOrders.Columns("MCComments").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("MCPropertyName").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("WOEscrowCharge").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("InEscrow").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("WOMileage").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("WOTimeTaken").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("CleanerContactID").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("WOVisibleToOwner").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("WOCostPrice").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("Markup").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("WOSalesTaxAmount").OptionsColumn.ShowInCustomizationForm = True
            GridViewWorksOrders.Columns("WOSalesTaxDate").OptionsColumn.ShowInCustomizationForm = True
            WOEscrowCategory.OptionsColumn.ShowInCustomizationForm = True
            colDateAdded.OptionsColumn.ShowInCustomizationForm = True

            GridViewWorksOrders.Columns("IsComplete").OptionsColumn.AllowEdit = True
            GridViewWorksOrders.Columns("Subject").OptionsColumn.AllowEdit = True
            GridViewWorksOrders.Columns("DateFrom").OptionsColumn.AllowEdit = True
            GridViewWorksOrders.Columns("DateTo").OptionsColumn.AllowEdit = True

            btnDeleteWorksOrder.Enabled = True
            btnPrintSelected.Enabled = True

            grpOwnerAccount.Visible = True
            btnWOSummaryList.Enabled = True
            btnPrintMarkups.Visible = True
        End If
        GridViewWorksOrders.EndUpdate()
    End Sub

    Public Sub GetWorksOrders()
        ' Settings are saved before the fetch.
        frmCylavio.SaveAllSettings()

        Dim PID As Integer
        If OwnerMode = True Then
            ' Owner mode fetches for the current property only. Otherwise PID 0 is passed.
            PID = PropertyID
        Else
            PID = 0
        End If

        ' The column rules are reapplied on each fetch so the grid matches the current OwnerMode.
        ShowHideOptions()

        Try
            Cursor = Cursors.WaitCursor
            ' The checkbox controls whether completed orders are included. Both dates are
            ' converted to unspecified kind before they are sent.
            dsWorksOrders = VS.GetWorksOrders(Username, Password, UserID, PID, ckShowComplete.Checked, 0, OwnerMode, ConvertDateKindToUnspecified(dteStart.EditValue), ConvertDateKindToUnspecified(dteEnd.EditValue))

            Dim dsStaff As DataSet = VS.GetStaffMembers(Username, Password, UserID)
            gleStaff.DataSource = dsStaff.Tables(0)

            Cursor = Cursors.Default

            ' Binding through BSWorksOrders lets AddWorksOrder position on a row by ID and lets
            ' SaveWorksOrders commit the pending edit.
            BSWorksOrders.DataSource = dsWorksOrders.Tables("WorksOrders")

            GridWorksOrders.DataSource = BSWorksOrders

            Dim dsEscrowCat As DataSet = VS.GetEscrowCategories(Username, Password, UserID)
            gleEscrowCategory.DataSource = dsEscrowCat.Tables(0)

        Catch ex As Exception
            ' Whatever ran before the failure stays in place. For example, if the staff fetch
            ' throws, dsWorksOrders already holds the new data but the grid is still bound to the
            ' old table.
            Cursor = Cursors.Default
            MsgBoxDX("There was an error getting works orders:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub GridViewWorksOrders_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewWorksOrders.CellValueChanging

    End Sub

    Private Sub GridViewWorksOrders_CustomDrawCell(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewWorksOrders.CustomDrawCell
        ' The focused row keeps the default drawing.
        If e.RowHandle = GridViewWorksOrders.FocusedRowHandle Then
            e.Handled = False
            Exit Sub
        End If

        Dim bool As Boolean = False
        ' A null IsComplete counts as not complete.
        If GridViewWorksOrders.GetRowCellValue(e.RowHandle, colIsComplete) Is DBNull.Value Then
            bool = False
        Else
            bool = CBool(GridViewWorksOrders.GetRowCellValue(e.RowHandle, "IsComplete"))
        End If
        If bool = False Then
            ' For an incomplete order, a DateFrom of today or earlier is drawn red and a DateFrom
            ' within the next seven days is drawn green. For example, three days ahead gives green
            ' and ten days ahead gives the default colour.
            Dim DateFrom As DateTime = CDate(GridViewWorksOrders.GetRowCellValue(e.RowHandle, "DateFrom"))
            If DateFrom <= Date.Now.Date Then
                e.Appearance.ForeColor = Color.Red
            ElseIf DateFrom <= DateAdd(DateInterval.Day, 7, Date.Now) Then
                e.Appearance.ForeColor = Color.Green
            Else
                e.Handled = False
            End If
        Else
            e.Handled = False
        End If
    End Sub

    Public Sub SaveWorksOrders()
        ' In demo mode nothing is ever sent.
        If DemoMode = True Then Exit Sub

        ' EndEdit pushes the cell still being edited into the DataSet, so HasChanges counts it.
        BSWorksOrders.EndEdit()

        If dsWorksOrders.HasChanges = False Then
            Exit Sub
        Else
            Status("Saving Works Orders")
            Cursor = Cursors.WaitCursor

            Dim res As String
            ' Only the changed rows are sent. An empty reply string counts as success.
            res = VS.SaveWorksOrders(dsWorksOrders.GetChanges, PropertyID, UserID, eUser.AccessControl.UserID, Username, Password, OwnerMode)

            If res = "" Then
                ' AcceptChanges clears the row states so the next save does not resend them. On an
                ' error reply the changes are kept, so a retry sends them again.
                dsWorksOrders.AcceptChanges()
                Status("")
            Else
                MsgBox(res)
            End If

            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub GridViewWorksOrders_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewWorksOrders.ValidateRow
        ' When DateFrom is after DateTo, DateTo is raised to match. For example, from the 12th to
        ' the 10th becomes the 12th to the 12th, and the row is still accepted.
        Dim DateFrom As DateTime = CDate(GridViewWorksOrders.GetRowCellValue(e.RowHandle, "DateFrom"))
        Dim DateTo As DateTime = CDate(GridViewWorksOrders.GetRowCellValue(e.RowHandle, "DateTo"))
        If DateFrom > DateTo Then
            GridViewWorksOrders.SetRowCellValue(e.RowHandle, "DateTo", DateFrom)
            e.Valid = True
        End If

        ' Outside owner mode the escrow charge is stored as its absolute value, so -25 becomes 25.
        ' If the value cannot be converted, such as a null, the catch leaves it unchanged.
        If OwnerMode = False Then
            'Make sure that the escrow charge is positive
            Try
                Dim Charge As Decimal = CDec(GridViewWorksOrders.GetRowCellValue(e.RowHandle, "WOEscrowCharge"))
                GridViewWorksOrders.SetRowCellValue(e.RowHandle, "WOEscrowCharge", Math.Abs(Charge))
            Catch ex As Exception

            End Try
        End If
    End Sub

    Public Sub AddWorksOrder()
        ' Bookings-only users cannot add works orders.
        If IsBookingsOnly() = True Then
            Exit Sub
        End If

        Dim frmA As New frmAddWorksOrder
        frmA.OwnerMode = OwnerMode
        ' Any dialog result other than Cancel triggers a reload, because the dialog creates the
        ' row outside this DataSet.
        If frmA.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            Cursor = Cursors.WaitCursor
            GetWorksOrders()
            Dim NewID As Integer = frmA.NewRowID
            ' After the reload, the new row is found by its ID and focused. An ID of 0 or below
            ' skips the repositioning.
            If NewID > 0 Then BSWorksOrders.Position = BSWorksOrders.Find("ID", NewID)
            Cursor = Cursors.Default
        End If
        ' The form is disposed only after NewRowID has been read.
        frmA.Dispose()
    End Sub

    Private Sub btnAddWorksOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddWorksOrder.Click
        ' Adding only proceeds when a property is selected, meaning PropertyID is above 0.
        If PropertyID > 0 Then AddWorksOrder()
    End Sub
End Class
