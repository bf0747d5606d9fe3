' Edits one property's secure detail rows and its LBC code fields, reading and writing both
' through the General service objects with the current user's credentials and General.PropertyID.
' GetPropertyDetails loads the DataSets and points the binding sources at their first tables, and
' the grid and text boxes edit them through those sources. SavePropertyDetails commits pending
' edits and sends only the changed rows, accepting them locally when the service returns an empty
' error string. The default-account buttons save first and reload after the service call succeeds.
' The print button saves first and then fetches its own copy of the data for the report.
Imports DevExpress.XtraReports.UI
Partial Public Class panelMCSpecificPropertyDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Holds the last loaded detail rows; SavePropertyDetails finds edits with HasChanges and
    ''' GetChanges against this copy, so reloading replaces it and drops any unsaved edits.
    ''' </summary>
    Dim dsSecurePropertyDetails As New DataSet
    Dim dsTerms As New DataSet
    ''' <summary>
    ''' Holds the last loaded LBC row that the text boxes bound in BindLBC edit through BSLBC.
    ''' </summary>
    Dim dsLBC As New DataSet

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If General.eUser.IsCylavioAdmin Or General.UserID = 16765 Then
            Me.pnlMC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.pnlMC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Public Sub GetPropertyClasses()

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Only the first table of the returned DataSet is bound; any failure resets the cursor
            ' and shows the message instead of throwing.
            Dim ds As DataSet = General.VS.GetPropertyClasses
            BSPropertyClass.DataSource = ds.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting property classes: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub GetCommunityList()
        Try

            Me.Cursor = Cursors.WaitCursor
            ' The list depends on the logged-in user's credentials, so it can differ between
            ' users.
            Dim ds As DataSet = General.VS.GetCommunityList(General.Username, General.Password, General.UserID)
            BSCommunities.DataSource = ds.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading community list: " & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub GetPropertyDetails()
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Contacts and escrow categories fill the grid's lookup editors, so the ContactID and
            ' CategoryID columns can show readable values.
            Dim dsContacts As DataSet = General.VS.GetContactSummary(General.Username, General.Password, General.UserID, False)
            Dim dsEscrow As DataSet = General.VS.GetEscrowCategories(General.Username, General.Password, General.UserID)

            dsSecurePropertyDetails = General.Cylavio.GetPropertyDetails(General.Username, General.Password, General.UserID, General.PropertyID, False)

            dsLBC = General.Cylavio.GetLBC(General.Username, General.Password, General.UserID, General.PropertyID)
            ' The data source has to be set before BindLBC, so the bindings find the LBC columns
            ' on the first call.
            BSLBC.DataSource = dsLBC.Tables(0)
            BindLBC()

            BSSecurePropertyDetails.DataSource = dsSecurePropertyDetails.Tables(0)
            Me.LookupEditContacts.DataSource = dsContacts.Tables(0)
            Me.LookupEditCategories.DataSource = dsEscrow.Tables(0)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting secure property details: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' When General.BookingsOnly is set, the detail grid is loaded but cannot be edited.
        If General.BookingsOnly Then
            GridSecureDetails.Enabled = False
        Else
            GridSecureDetails.Enabled = True
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The bindings attach to BSLBC rather than to a table, so later loads only swap its
    ''' DataSource. The Static flag is kept per form instance and adds them once, because adding a
    ''' second binding for the same property throws.
    ''' </summary>
    Sub BindLBC()
        Static bBound As Boolean
        If bBound = False Then
            Me.txtLBC.DataBindings.Add("EditValue", BSLBC, "LBC")
            Me.txtBLBC.DataBindings.Add("EditValue", BSLBC, "BLBC")
            Me.txtCLBC.DataBindings.Add("EditValue", BSLBC, "CLBC")
            Me.txtMLBC.DataBindings.Add("EditValue", BSLBC, "MLBC")
            Me.txtPLBC.DataBindings.Add("EditValue", BSLBC, "PLBC")
            Me.txtAC.DataBindings.Add("EditValue", BSLBC, "AC")
            Me.txtGC.DataBindings.Add("EditValue", BSLBC, "GC")
            Me.txtWiFiName.DataBindings.Add("EditValue", BSLBC, "WiFiName")
            Me.txtWiFiCode.DataBindings.Add("EditValue", BSLBC, "WiFiCode")
            Me.txtTouristTaxAccount.DataBindings.Add("EditValue", BSLBC, "TouristTaxAccount")
            Me.txtSalesTaxAccount.DataBindings.Add("EditValue", BSLBC, "SalesTaxAccount")
            bBound = True
        End If
    End Sub

    Public Sub SavePropertyDetails()

        If General.DemoMode Then Exit Sub
        'save LBC (property account codes)
        Try
            ' EndEdit pushes the value still being typed into the DataRow; without it HasChanges
            ' would miss the last edit.
            BSLBC.EndEdit()
            If dsLBC.HasChanges Then
                Me.Cursor = Cursors.WaitCursor
                ' Only the changed rows are sent; an empty return string means success, so the
                ' rows stay marked as changed after a failure and are sent again on the next save.
                Dim sError As String = General.Cylavio.SaveLBC(General.Username, General.Password, General.UserID, dsLBC.GetChanges, General.PropertyID)
                Me.Cursor = Cursors.Default
                If sError = "" Then
                    dsLBC.AcceptChanges()
                Else
                    General.MsgBoxDX("Error saving: " & sError, "Error saving codes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.Status("")
            General.MsgBoxDX("Error saving: " & ex.Message, "Error saving codes", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        'Save Secure Property Detail data
        Try

            Me.BSSecurePropertyDetails.EndEdit()
            If dsSecurePropertyDetails.HasChanges Then
                General.Status("Saving Property Details")
                Me.Cursor = Cursors.WaitCursor
                Dim dsChanges As DataSet = dsSecurePropertyDetails.GetChanges
                Dim sError As String = General.Cylavio.SaveSecurePropertyDetails(General.Username, General.Password, General.UserID, General.PropertyID, dsChanges)
                Me.Cursor = Cursors.Default
                If sError = "" Then
                    Dim bRefresh As Boolean = False
                    ' The scan has to happen before AcceptChanges, which turns Added rows into
                    ' Unchanged. Added rows have no server ID yet, so one or more of them triggers
                    ' a full reload.
                    For Each drAdded As DataRow In dsSecurePropertyDetails.Tables(0).Rows
                        If drAdded.RowState = DataRowState.Added Then
                            bRefresh = True
                        End If
                    Next
                    dsSecurePropertyDetails.AcceptChanges()
                    ' For example, if one row was edited and one was added, the changes are
                    ' accepted and GetPropertyDetails then replaces the DataSet so the new row
                    ' gets its ID.
                    If bRefresh Then
                        GetPropertyDetails()
                    End If
                Else
                    Me.Cursor = Cursors.Default
                    General.MsgBoxDX("Error 1, saving NEW Secure MC Property Details: " & sError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                General.Status("")
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.Status("")

            General.MsgBoxDX("Error 2, saving NEW Secure MC Property Details: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Public Sub ShowPopupContact(ContactID As Integer)
        Try
            ' The Using block disposes the form on every path; a ContactID of zero or less opens
            ' nothing.
            Using frm As New frmPopupContact
                If ContactID > 0 Then
                    frm.GetContact(ContactID)
                    frm.ShowDialog()
                End If
            End Using
        Catch ex As Exception
            General.MsgBoxDX("Error showing contact: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub PrintReport()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Passing True fetches the copy used for the report; the report is shown only when its
            ' PropertyDetails table has exactly one row, and nothing appears for zero or several
            ' rows.
            Dim ds As DataSet = General.Cylavio.GetPropertyDetails(General.Username, General.Password, General.UserID, General.PropertyID, True)
            Dim RowCount As Integer = ds.Tables("PropertyDetails").Rows.Count
            If RowCount = 1 Then
                Dim r As New PropertyDetailReport
                r.DataSource = ds
                r.ShowRibbonPreviewDialog()
                r.Dispose()
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error producing report: " & ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        ' Saving first makes the report include edits made on screen, since PrintReport reads from
        ' the service rather than from the local DataSet.
        SavePropertyDetails()
        PrintReport()
    End Sub

    Private Sub ckMCOverRideEscrow_CheckedChanged(sender As System.Object, e As System.EventArgs) _
        Handles ckMCOverRideEscrow.CheckedChanged
        ' EditValue is converted with CBool, and the escrow amount field is shown only while the
        ' box is ticked.
        If CBool(ckMCOverRideEscrow.EditValue) = True Then
            LayoutEscrowAmount.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutEscrowAmount.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub btnDeleteItem_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteItem.Click
        If BSSecurePropertyDetails.Position >= 0 Then
            Dim sItem As String = "-"
            ' An Item that is DBNull or empty gives an empty string here, so the prompt shows "-"
            ' instead.
            If BSSecurePropertyDetails.Current("Item").ToString <> "" Then
                sItem = BSSecurePropertyDetails.Current("Item")
            End If
            Dim sMSG As String = "Are you sure you would like to delete " & sItem & "?"
            If General.MsgBoxDX(sMSG, "Delete item", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' RemoveCurrent marks the row for deletion; the delete reaches the service only on
                ' the next SavePropertyDetails.
                BSSecurePropertyDetails.RemoveCurrent()
            End If
        End If
    End Sub

    Private Sub btnViewContact_Click(sender As System.Object, e As System.EventArgs) Handles btnViewContact.Click
        If BSSecurePropertyDetails.Position >= 0 Then
            Dim ContactID As Integer = BSSecurePropertyDetails.Current("ContactID")
            ShowPopupContact(ContactID)
        End If
    End Sub

    Private Sub btnSetDefaultAccountNumber_Click(sender As System.Object, e As System.EventArgs) Handles btnSetDefaultAccountNumber.Click
        If General.DemoMode Then Exit Sub
        If BSSecurePropertyDetails.Position >= 0 Then

            ' The row and its ContactID are read before saving, because a save that adds rows
            ' reloads the DataSet and moves the current position.
            Dim Row As DataRowView = BSSecurePropertyDetails.Current
            Dim ContactID As Integer = BSSecurePropertyDetails.Current("ContactID")

            SavePropertyDetails()
            ' A row added since the load has no ID until it is saved; the reload lists it with its ID
            ' and the values it was saved with.
            Dim Saved As DataRowView = If(IsDBNull(Row("ID")), BSSecurePropertyDetails.List.Cast(Of DataRowView).FirstOrDefault(Function(R) Not IsDBNull(R("ID")) AndAlso {"CategoryID", "Item", "AccountReference", "ContactID"}.All(Function(Name) R(Name).Equals(Row(Name)))), Row)

            If ContactID > 0 AndAlso Saved IsNot Nothing Then
                Me.Cursor = Cursors.WaitCursor

                Dim sError As String
                Try
                    sError = General.VS.SetDefaultInvoiceAccount(General.Username, General.Password, General.UserID, General.PropertyID, Saved("ID"), ContactID)
                Catch ex As Exception
                    ' A thrown error is turned into the same error string the service returns, so
                    ' both are reported through one message.
                    sError = ex.Message
                End Try
                Me.Cursor = Cursors.Default
                If sError = "" Then
                    ' Reloading shows the new default flag as the service stored it.
                    GetPropertyDetails()
                Else
                    General.MsgBoxDX("Error setting default account: " & sError, "Oops!", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                End If
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub btnDeselectAsDefault_Click(sender As System.Object, e As System.EventArgs) Handles btnDeselectAsDefault.Click
        If General.DemoMode Then Exit Sub
        If BSSecurePropertyDetails.Position >= 0 Then
            ' Only a row whose DefaultAccount is -1 can be cleared; for other rows the button does
            ' nothing.
            If BSSecurePropertyDetails.Current("DefaultAccount") = -1 Then

                ' The ID is read before SavePropertyDetails, because a save that adds rows reloads
                ' the data and changes Current.
                Dim SecurePropertyDetailID As Integer = BSSecurePropertyDetails.Current("ID")
                SavePropertyDetails()
                Me.Cursor = Cursors.WaitCursor
                Dim sError As String
                Try
                    sError = General.VS.ClearDefaultInvoiceAccount(General.Username, General.Password, General.UserID, General.PropertyID, SecurePropertyDetailID)
                Catch ex As Exception
                    sError = ex.Message
                End Try
                Me.Cursor = Cursors.Default
                If sError = "" Then
                    ' After a successful clear the grid is reloaded so the flag shows the stored
                    ' state.
                    GetPropertyDetails()
                Else
                    General.MsgBoxDX("Error clearing default account: " & sError, "Oops!", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                End If
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub ckAcceptCylavioBookings_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckAcceptCylavioBookings.CheckedChanged
        ' The CRS direct agent option can be used only while Cylavio bookings are accepted. Its
        ' ticked value is kept when it is disabled.
        ckAcceptCRSDirectAgentBookings.Enabled = ckAcceptCylavioBookings.Checked
    End Sub
End Class
