' Edits the current user's quote additions and the properties each one applies to. Additions, the
' properties available to pick, and the properties linked to the current addition each sit in
' their own dataset, exposed through binding sources. VS calls fill the datasets, and a fixed set
' of editor controls is bound once to the current addition. Properties move from the pick list to
' the linked list by button or drag-and-drop, and the pick list is refiltered after every change
' so linked properties stay hidden. SaveQuoteAdditions sends pending edits before the current row
' changes and before any add, delete or reload, so edits are not lost when the datasets are
' replaced.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Math
Imports System.ComponentModel
Imports PelveNex.General
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class panelQuoteAdditions

    ''' <summary>
    ''' Set only by a left-button press on a data row, and cleared once a drag starts or at the next
    ''' press; MouseMove starts a drag only while it holds a value.
    ''' </summary>
    Dim downHitInfo As GridHitInfo = Nothing

    ''' <summary>
    ''' Quote additions returned for the user, shown only where MCUserID equals UserID; its pending
    ''' changes are what SaveQuoteAdditions sends first.
    ''' </summary>
    Dim dsQuoteAdditions As New System.Data.DataSet
    ''' <summary>
    ''' Properties that can be linked to an addition; BSSelectProperties hides those already present
    ''' in dsSelectedProperties.
    ''' </summary>
    Dim dsSelectProperties As New System.Data.DataSet
    ''' <summary>
    ''' Property links of the current addition only, reloaded whenever that addition is loaded; rows
    ''' added by drag or button stay pending until the next save.
    ''' </summary>
    Dim dsSelectedProperties As New System.Data.DataSet


    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        pnlControls.Dock = DockStyle.Fill

    End Sub

    ''' <summary>
    ''' Replaces the additions dataset and the pick list with fresh data, then sets up the tax
    ''' checkboxes. Bindings point at BSQuoteAdditions rather than the dataset, so BindControls can
    ''' skip re-adding them when only the DataSource changes. Any failure shows the "adding new
    ''' item" message, whichever caller ran it.
    ''' </summary>
    Sub GetQuoteAdditions()
        Try

            Cursor = Cursors.WaitCursor
            dsQuoteAdditions = VS.GetQuoteAdditions(Username, Password, UserID, 0, 0)
            BSQuoteAdditions.DataSource = dsQuoteAdditions.Tables(0)
            ' For a UserID of 42 the filter reads "MCUserID =  42".
            BSQuoteAdditions.Filter = "MCUserID =  " & UserID
            BindControls()
            dsSelectProperties = VS.GetQASelectPropertyList(Username, Password, UserID)
            BSSelectProperties.DataSource = dsSelectProperties.Tables(0)
            ' The old filter is dropped so it cannot hide rows of the new list before it is
            ' rebuilt from the current links.
            BSSelectProperties.Filter = ""
            If BSQuoteAdditions.Position >= 0 Then RemoveRowsFromSelectProperty()
            Dim somenames As CylavioWS.sTaxNames = VS.GetTaxNames(Username, Password, UserID)
            ' A tax checkbox shows only when its tax name is not empty, labelled "Charge <name>?".
            ckChargeTax1.Visible = (somenames.Tax1 <> "")
            ckChargeTax2.Visible = (somenames.Tax2 <> "")
            ckChargeTax3.Visible = (somenames.Tax3 <> "")
            ckChargeTax1.Text = "Charge " & somenames.Tax1 & "?"
            ckChargeTax2.Text = "Charge " & somenames.Tax2 & "?"
            ckChargeTax3.Text = "Charge " & somenames.Tax3 & "?"

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error adding new item: " & ex.Message, "Error adding new item", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the links for the current addition's ID, then resets and rebuilds the pick-list filter
    ''' so it hides exactly those properties. With no current addition it does nothing.
    ''' </summary>
    Sub GetSelectedPropertyList()
        If BSQuoteAdditions.Position < 0 Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor
            dsSelectedProperties = VS.GetQuoteAdditions_Property(Username, Password, UserID, BSQuoteAdditions.Current("ID"))
            BSSelectedProperties.DataSource = dsSelectedProperties.Tables(0)
            BSSelectProperties.Filter = ""
            RemoveRowsFromSelectProperty()
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error reading selected properties: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sends additions and then property links as two separate saves, and does nothing in demo
    ''' mode. Only changed rows are sent (GetChanges). An empty error string counts as success. On
    ''' an error the rows stay changed, so the next save sends them again.
    ''' </summary>
    Sub SaveQuoteAdditions()
        If DemoMode Then Return
        ' Commits values still held in the bound editors into the row, so HasChanges sees them.
        BSQuoteAdditions.EndEdit()
        If dsQuoteAdditions.HasChanges Then
            Try
                Cursor = Cursors.WaitCursor
                Dim Error1 As String = VS.SaveQuoteAdditions(Username, Password, UserID, dsQuoteAdditions.GetChanges)
                Cursor = Cursors.Default


                If Error1 = "" Then
                    dsQuoteAdditions.AcceptChanges()
                Else
                    MsgBoxDX("Error saving Quote Additions: " & Error1, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error saving Quote Additions: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
        'select property save
        If dsSelectedProperties.HasChanges Then
            Try
                Cursor = Cursors.WaitCursor
                Dim Error1 As String = VS.QASaveSelectedProperties(Username, Password, UserID, dsSelectedProperties.GetChanges)
                Cursor = Cursors.Default


                If Error1 = "" Then
                    ' GetSelectedPropertyList replaces dsSelectedProperties, so the AcceptChanges
                    ' that follows runs on the newly loaded dataset whenever a current addition
                    ' exists.
                    GetSelectedPropertyList()
                    dsSelectedProperties.AcceptChanges()
                Else
                    MsgBoxDX("Error saving Quote Additions Property List: " & Error1, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error saving Quote Additions Property List: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Closes the add popup and clears both inputs, so the next opening starts empty.
    ''' </summary>
    Private Sub btnCancelAddNewCA_Click(sender As Object, e As EventArgs) Handles btnCancelAddNewCA.Click
        popupAddNewQA.HidePopup()
        txtNewItemCode.Text = ""
        txtNewItemDescription.Text = ""
    End Sub

    ''' <summary>
    ''' The popup closes first. When either input is blank after trimming, DoValidate runs
    ''' validation so the editors show their errors instead of adding.
    ''' </summary>
    Private Sub btnAddNewQA_Click(sender As Object, e As EventArgs) Handles btnAddNewQA.Click
        popupAddNewQA.HidePopup()
        If DemoMode Then Return
        If txtNewItemCode.Text.Trim = "" Or txtNewItemDescription.Text.Trim = "" Then
            txtNewItemCode.DoValidate()
            txtNewItemDescription.DoValidate()
        Else
            AddNewQuoteAddition()
            txtNewItemCode.Text = ""
            txtNewItemDescription.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Saves first because GetQuoteAdditions replaces the additions dataset and would drop unsent
    ''' edits. A returned ID of 0 counts as failure. Any other ID triggers a reload and moves to the
    ''' new row.
    ''' </summary>
    Sub AddNewQuoteAddition()
        If DemoMode Then Return
        Try
            SaveQuoteAdditions()
            Cursor = Cursors.WaitCursor


            Dim QA_ID As Integer = VS.AddQuoteAddition(Username, Password, UserID, txtNewItemCode.Text.Trim, txtNewItemDescription.Text.Trim)
            Cursor = Cursors.Default

            If QA_ID = 0 Then
                MsgBoxDX("Error adding new item", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                GetQuoteAdditions()
                GotoQuoteAddition(QA_ID)
            End If
        Catch Exp As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error adding new item: " & Exp.Message, "Error adding new item", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The Static flag keeps its value across calls on this instance, so bindings are added once. A
    ''' second Add for the same property of a control would throw.
    ''' </summary>
    Sub BindControls()
        Static dcAdd As Boolean = False

        If dcAdd = True Then Return
        txtCode.DataBindings.Add("EditValue", BSQuoteAdditions, "ItemCode")
        txtDescription.DataBindings.Add("EditValue", BSQuoteAdditions, "ItemDescription")
        ckMandatory.DataBindings.Add("EditValue", BSQuoteAdditions, "Mandatory")
        ckFlatFee.DataBindings.Add("EditValue", BSQuoteAdditions, "FlatFee")
        txtFlatFeeMCAmount.DataBindings.Add("EditValue", BSQuoteAdditions, "FlatFeeAmountMC")
        ckRentalGuardian.DataBindings.Add("EditValue", BSQuoteAdditions, "RentalGuardian")
        ckPercentageFee.DataBindings.Add("EditValue", BSQuoteAdditions, "PercentageFee")
        txtPercentageFeeAmount.DataBindings.Add("EditValue", BSQuoteAdditions, "PercentageFeeAmount")
        ckDailyFee.DataBindings.Add("EditValue", BSQuoteAdditions, "DailyFee")
        txtDailyFeeMCAmount.DataBindings.Add("EditValue", BSQuoteAdditions, "DailyFeeAmountMC")

        txtMinimumMCCharge.DataBindings.Add("EditValue", BSQuoteAdditions, "MinimumChargeMC")
        ckApplyToAllProperties.DataBindings.Add("EditValue", BSQuoteAdditions, "ApplyToAllProperties")
        ckChargeTax1.DataBindings.Add("EditValue", BSQuoteAdditions, "ChargeTax1")
        ckChargeTax2.DataBindings.Add("EditValue", BSQuoteAdditions, "ChargeTax2")
        ckChargeTax3.DataBindings.Add("EditValue", BSQuoteAdditions, "ChargeTax3")
        ckShowInCart.DataBindings.Add("EditValue", BSQuoteAdditions, "ShowInCart")
        ckAllowOwnerToAddItem.DataBindings.Add("EditValue", BSQuoteAdditions, "AllowOwnerToAddItem")
        ckIsDiscountCode.DataBindings.Add("EditValue", BSQuoteAdditions, "IsDiscountCode")
        txtPercentOfFeeToMConMCBooking.DataBindings.Add("EditValue", BSQuoteAdditions, "PercentOfFeeToMConMCBooking")
        txtPercentOfFeeToMConOwnerBooking.DataBindings.Add("EditValue", BSQuoteAdditions, "PercentOfFeeToMConOwnerBooking")


        dcAdd = True
    End Sub


    ''' <summary>
    ''' Find looks the row up by ID in the bound list. Moving Position raises CurrentChanged, which
    ''' saves and loads that addition's linked properties.
    ''' </summary>
    Sub GotoQuoteAddition(ByVal QA_ID As Object)
        BSQuoteAdditions.Position = BSQuoteAdditions.Find("ID", QA_ID)
    End Sub

    ''' <summary>
    ''' Shared by the three fee checkboxes, with flat taking priority over daily and daily over
    ''' percentage. With flat and daily both checked, only the flat panel is enabled. With none
    ''' checked, the percentage panel is enabled.
    ''' </summary>
    Private Sub ckFlatFee_CheckedChanged(sender As Object, e As EventArgs) Handles ckFlatFee.CheckedChanged, ckDailyFee.CheckedChanged, ckPercentageFee.CheckedChanged
        If ckFlatFee.Checked Then
            pnlFlatFee.Enabled = True
            pnlDailyFee.Enabled = False
            pnlPercentageFee.Enabled = False
        ElseIf ckDailyFee.Checked Then
            pnlFlatFee.Enabled = False
            pnlDailyFee.Enabled = True
            pnlPercentageFee.Enabled = False
        Else
            pnlFlatFee.Enabled = False
            pnlDailyFee.Enabled = False
            pnlPercentageFee.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks the trimmed code with VS. Setting e.Cancel keeps focus in the editor until the code
    ''' is changed.
    ''' </summary>
    Private Sub txtNewItemCode_Validating(sender As Object, e As CancelEventArgs) Handles txtNewItemCode.Validating
        Dim NewCode As String = txtNewItemCode.Text.Trim
        If VS.QuoteAdditionCodeExists(UserID, NewCode) Then
            txtNewItemCode.ErrorText = "This code already exists"
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Saves pending edits first, then asks for confirmation showing the item description. The list
    ''' reloads only when VS returns an empty error string.
    ''' </summary>
    Private Sub btnDeleteQA_Click(sender As Object, e As EventArgs) Handles btnDeleteQA.Click
        If DemoMode Then Return
        If BSQuoteAdditions.Position < 0 Then Exit Sub
        SaveQuoteAdditions()
        Dim sitemDescription As String
        Dim idQA As Integer
        Try
            sitemDescription = BSQuoteAdditions.Current("ItemDescription").ToString
            If MsgBoxDX("Are you sure you want to delete this item?" & vbCrLf & vbCrLf & sitemDescription, "Delete Item", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                idQA = BSQuoteAdditions.Current("ID")
                Cursor = Cursors.WaitCursor
                Dim sError As String = VS.DeleteQuoteAddition(Username, Password, UserID, idQA)
                Cursor = Cursors.Default

                If sError <> "" Then
                    MsgBoxDX("Error deleting item: " & sError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    GetQuoteAdditions()
                End If
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error deleting item: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' EndEdit pushes the new checkbox value into the row before the groups are toggled. Unchecking
    ''' shows the property groups and loads the current links.
    ''' </summary>
    Private Sub ckApplyToAllProperties_CheckedChanged(sender As Object, e As EventArgs) Handles ckApplyToAllProperties.CheckedChanged
        BSQuoteAdditions.EndEdit()
        If ckApplyToAllProperties.Checked Then
            grpApplyToProperties.Visible = False
            grpSelectProperties.Visible = False
        Else
            grpApplyToProperties.Visible = True
            grpSelectProperties.Visible = True
            If BSQuoteAdditions.Position >= 0 Then GetSelectedPropertyList()
        End If
    End Sub

    ''' <summary>
    ''' Records the hit only for a left press on a data row; a negative RowHandle means the press
    ''' was not on a data row. Both sides of And are evaluated.
    ''' </summary>
    Private Sub GridViewSelectProperties_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridViewSelectProperties.MouseDown
        Dim tempView As DevExpress.XtraGrid.Views.Grid.GridView = sender
        downHitInfo = Nothing
        'test down
        Dim hitInfo As GridHitInfo = tempView.CalcHitInfo(New Point(e.X, e.Y))
        If e.Button = Windows.Forms.MouseButtons.Left And hitInfo.RowHandle >= 0 Then
            downHitInfo = hitInfo
        End If
    End Sub

    ''' <summary>
    ''' A drag starts only once the pointer leaves a rectangle of the system drag size centred on
    ''' the press point. With a 4x4 drag size and a press at (100,50), the rectangle starts at
    ''' (98,48), so moving to (103,50) starts the drag. downHitInfo is then cleared, so one press
    ''' gives one drag.
    ''' </summary>
    Private Sub GridViewSelectProperties_MouseMove(sender As Object, e As MouseEventArgs) Handles GridViewSelectProperties.MouseMove
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Button = MouseButtons.Left AndAlso downHitInfo IsNot Nothing Then
            Dim dragRect As New Rectangle(New Point(CInt(downHitInfo.HitPoint.X - SystemInformation.DragSize.Width / 2), CInt(downHitInfo.HitPoint.Y - _
                SystemInformation.DragSize.Height / 2)), SystemInformation.DragSize)
            If Not dragRect.Contains(New Point(e.X, e.Y)) Then
                view.GridControl.DoDragDrop(GetDragData(view), DragDropEffects.All)
                downHitInfo = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the drag payload from every selected row, converting the display text of its ID
    ''' column to an Integer.
    ''' </summary>
    Private Function GetDragData(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As Integer()
        Dim selection As Integer() = view.GetSelectedRows()
        If selection Is Nothing Then Return Nothing

        Dim count As Integer = selection.Length
        Dim selectionData As Integer() = New Integer(count - 1) {}
        For i As Integer = 0 To count - 1
            selectionData(i) = view.GetRowCellDisplayText(selection(i), view.Columns("ID"))
        Next
        Return selectionData
    End Function

    ''' <summary>
    ''' The payload is the Integer array produced by GetDragData.
    ''' </summary>
    Private Sub gridSelectedProperties_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gridSelectedProperties.DragDrop
        Dim selectionData As Integer() = TryCast(e.Data.GetData(GetType(Integer())), Integer())
        AddPropertyToSelectedList(selectionData)
    End Sub

    ''' <summary>
    ''' Only an Integer array payload is accepted; anything else shows the no-drop effect.
    ''' </summary>
    Private Sub gridSelectedProperties_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gridSelectedProperties.DragOver
        If e.Data.GetDataPresent(GetType(Integer())) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Adds one pending link row per ID for the current addition, copying the name from the
    ''' pick-list table. Each ID must have a row there, or the (0) index throws. Duplicates are not
    ''' checked here; the pick-list filter normally keeps linked properties from being offered.
    ''' </summary>
    Sub AddPropertyToSelectedList(ByVal PropertyIDList As Integer())
        If BSQuoteAdditions.Position < 0 Then Exit Sub
        Dim idQA As Integer = BSQuoteAdditions.Current("ID")
        Dim drNew As System.Data.DataRow
        For Each idProperty As Integer In PropertyIDList
            drNew = dsSelectedProperties.Tables(0).NewRow
            drNew("PropertyID") = idProperty
            drNew("QuoteAdditionID") = idQA
            'select property table
            drNew("MCPropertyName") = dsSelectProperties.Tables(0).Select("ID = " & idProperty)(0)("MCPropertyName")
            dsSelectedProperties.Tables(0).Rows.Add(drNew)
        Next
        RemoveRowsFromSelectProperty()
    End Sub

    ''' <summary>
    ''' Rebuilds the pick-list filter from the current links. Links to 5 and 9 give "1=1 AND
    ''' ID&lt;&gt;5 AND ID&lt;&gt;9 ". The selection is cleared first so it does not carry onto
    ''' other rows once the filter changes.
    ''' </summary>
    Sub RemoveRowsFromSelectProperty()
        GridViewSelectProperties.ClearSelection()

        Try

            Dim strFilter As String
            strFilter = "1=1 "
            Dim intPropertyListCount As Integer
            intPropertyListCount = dsSelectedProperties.Tables(0).Rows.Count
            For Each drAdd As DataRow In dsSelectedProperties.Tables(0).Rows
                ' Deleted rows are skipped because their fields cannot be read, and this also lets
                ' a removed property show again.
                If drAdd.RowState <> DataRowState.Deleted Then
                    strFilter = strFilter & "AND ID<>" & drAdd("PropertyID") & " "
                End If
            Next
            BSSelectProperties.Filter = strFilter
        Catch ex As Exception
            ' Failures only go to debug output, leaving the previous filter in place.
            Debug.Print(DateTime.Now & ": RemoveRowsFromSelectProperty: " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Sends any pending changes before loading the new current addition's links. The code editor
    ''' stays enabled for admins, or when RentalGuardian is false.
    ''' </summary>
    Private Sub BSQuoteAdditions_CurrentChanged(sender As Object, e As EventArgs) Handles BSQuoteAdditions.CurrentChanged
        SaveQuoteAdditions()
        If BSQuoteAdditions.Position >= 0 Then
            GetSelectedPropertyList()
            btnAddToList.Enabled = True
            txtCode.Enabled = eUser.IsCylavioAdmin OrElse Not BSQuoteAdditions.Current("RentalGuardian")
        Else
            btnAddToList.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Removes the current link row from the links table and rebuilds the filter, so the property
    ''' reappears in the pick list.
    ''' </summary>
    Private Sub btnRemoveSelectedProperty_Click(sender As Object, e As EventArgs) Handles btnRemoveSelectedProperty.Click
        If BSSelectedProperties.Position < 0 Then Exit Sub
        BSSelectedProperties.RemoveCurrent()
        RemoveRowsFromSelectProperty()
    End Sub


    ''' <summary>
    ''' The remove button is enabled only while a link row is current.
    ''' </summary>
    Private Sub BSSelectedProperties_CurrentChanged(sender As Object, e As EventArgs) Handles BSSelectedProperties.CurrentChanged
        If BSSelectedProperties.Position >= 0 Then
            btnRemoveSelectedProperty.Enabled = True
        Else
            btnRemoveSelectedProperty.Enabled = False
        End If
    End Sub

    Private Sub BSSelectProperties_CurrentChanged(sender As Object, e As EventArgs) Handles BSSelectProperties.CurrentChanged

    End Sub

    ''' <summary>
    ''' Opening the add popup first sends any pending edits.
    ''' </summary>
    Private Sub popupBtnAddNewQA_Click(sender As Object, e As EventArgs) Handles popupBtnAddNewQA.Click
        SaveQuoteAdditions()
    End Sub

    ''' <summary>
    ''' Wraps the single ID in a one-element array to use the same path as a drop.
    ''' </summary>
    Private Sub btnAddToList_Click(sender As Object, e As EventArgs) Handles btnAddToList.Click
        If BSSelectProperties.Position < 0 Then Exit Sub
        Dim idProperty As Integer = BSSelectProperties.Current("ID")
        Dim properties As Integer() = New Integer(0) {}
        properties(0) = idProperty
        AddPropertyToSelectedList(properties)
    End Sub

    ''' <summary>
    ''' For users who are not admins, a RentalGuardian item locks its code and its delete button.
    ''' Admins keep both enabled.
    ''' </summary>
    Private Sub ckRentalGuardian_CheckedChanged(sender As Object, e As EventArgs) Handles ckRentalGuardian.CheckedChanged
        If eUser.IsCylavioAdmin = False Then
            txtCode.Enabled = Not ckRentalGuardian.Checked
            btnDeleteQA.Enabled = Not ckRentalGuardian.Checked
        Else
            txtCode.Enabled = True
            btnDeleteQA.Enabled = True
        End If

    End Sub
End Class
