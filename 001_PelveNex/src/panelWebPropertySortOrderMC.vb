' Lets the user choose whether website properties are sorted by availability or by a hand-ordered
' list, and saves that choice. GetPropertySortList fetches the settings through General.VS and
' fills NavBarGroup1 with one item per property, keeping the property ID in each item's name.
' Checkbox changes and drag-drops set SortSettingsChanged. SavePropertySortOrders sends nothing
' unless that flag is set, and then rebuilds the order from the item positions.
Imports PelveNex.CylavioWS

Public Class panelWebPropertySortOrderMC
    ''' <summary>
    ''' Set by the checkbox and drag-drop handlers; cleared after a load, or after a save that
    ''' returns no error.
    ''' </summary>
    Dim SortSettingsChanged As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub GetPropertySortList()
        Dim sortOrders As strucPropertySortOrderSettings
        Dim nbi As DevExpress.XtraNavBar.NavBarItem

        General.Status("Loading property sort orders")
        Try
            Cursor = Cursors.WaitCursor
            sortOrders = General.VS.GetPropertyWebsiteSortOrder(General.Username, General.Password, General.UserID)
            ' Any sort type other than ByAvailability is shown as list sorting.
            If sortOrders.SortType = eSortType.ByAvailability Then
                ckSortByAvailability.Checked = True        ' Sort based on availability
            Else
                ckSortByList.Checked = True                ' Sort based on list to the right
            End If

            NavBarGroup1.ItemLinks.Clear()
            For Each dr As DataRow In sortOrders.ds.Tables(0).Rows
                nbi = New DevExpress.XtraNavBar.NavBarItem(dr.Item("MCPropertyName").ToString)
                ' The ID stored as the item name is read back with CInt when saving, so it must
                ' stay numeric.
                nbi.Name = CStr(dr.Item("ID"))
                NavBarGroup1.ItemLinks.Add(nbi)
            Next
            General.Status("")
            Cursor = Cursors.Default
            ' Cleared last because setting the checkboxes above can raise CheckedChanged, which
            ' marks the settings as changed.
            SortSettingsChanged = False
        Catch ex As Exception
            SortSettingsChanged = False
            Cursor = Cursors.Default
            General.MsgBoxDX("Error loading sort orders: " & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Public Sub SavePropertySortOrders()
        If General.DemoMode Then Exit Sub
        Dim SortOrder As Integer
        Dim PropertyID As Integer
        Dim PropertyName As String
        Dim NumProperties As Integer
        Dim nRow As DataRow
        Dim SortOrders As strucPropertySortOrderSettings
        Dim [error] As String

        If SortSettingsChanged = False Then Exit Sub

        General.Status("Saving Sort Settings")
        Cursor = Cursors.WaitCursor
        Dim ds As DataSet = CreateDSTables()
        SortOrders = New strucPropertySortOrderSettings
        NumProperties = NavBarGroup1.ItemLinks.Count
        ' The sort order is the item's current position, so the top item is saved as 0, the next
        ' as 1, and so on.
        For n As Integer = 0 To NumProperties - 1
            PropertyName = NavBarGroup1.ItemLinks(n).Caption
            SortOrder = n
            PropertyID = CInt(NavBarGroup1.ItemLinks(n).ItemName)
            nRow = ds.Tables(0).NewRow
            nRow("PropertyID") = PropertyID
            nRow("SortOrder") = SortOrder
            ds.Tables(0).Rows.Add(nRow)
        Next
        SortOrders.ds = ds
        If ckSortByAvailability.Checked = True Then
            SortOrders.SortType = eSortType.ByAvailability
        Else
            SortOrders.SortType = eSortType.ByPropertyList
        End If

        Try
            [error] = General.VS.SavePropertyWebsiteSortOrder(General.Username, General.Password, General.UserID, SortOrders)
            Cursor = Cursors.Default
            ' An empty string means success. Any other text is shown as the error and leaves the
            ' flag set, so a later save sends again.
            If [error] = "" Then
                General.Status("Sort order saved")
                SortSettingsChanged = False
            Else
                General.MsgBoxDX("Error saving sort order: " & [error], "Oops", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("Error saving sort order: " & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
        ' The final status follows the flag, so a failed save clears the status line instead of
        ' reporting success.
        If SortSettingsChanged = False Then
            General.Status("Sort Settings Saved")
        Else
            General.Status("")
        End If
    End Sub

    ''' <summary>
    ''' Builds the single "Sort" table, with integer PropertyID and SortOrder columns, that
    ''' SavePropertySortOrders fills.
    ''' </summary>
    Public Function CreateDSTables() As DataSet
        Dim dt As New DataTable
        dt.TableName = "Sort"
        dt.Columns.Add(New DataColumn("PropertyID", GetType(Integer)))
        dt.Columns.Add(New DataColumn("SortOrder", GetType(Integer)))
        CreateDSTables = New DataSet
        CreateDSTables.Tables.Add(dt)
    End Function

    Private Sub ckSortByList_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckSortByList.CheckedChanged
        ' The list can only be reordered while list sorting is chosen.
        navProperties.Enabled = ckSortByList.Checked
        lblInfo.Enabled = ckSortByList.Checked
        SortSettingsChanged = True
    End Sub

    Private Sub navProperties_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles navProperties.DragDrop
        ' Only the flag is set here; the new order is read from the item links at save time.
        SortSettingsChanged = True
    End Sub
End Class
