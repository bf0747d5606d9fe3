' Loads web enquiries for a date window from the remote service `General.VS` and shows one enquiry
' at a time through the `BSEnquiries` binding source. `GetEnquiries` replaces `dsEnquiries`,
' points `BSEnquiries` at its first table and then calls `BindControls`, which rebinds every
' detail control to that source. Moving between records raises `CurrentChanged`, which
' recalculates the nights label. Deleting calls the service and removes the row locally only when
' the service returns no error text, so the list is not reloaded.
Imports DevExpress.XtraEditors.Controls

Public Class PanelViewWebEnquiries

#Region " Declarations "

    Private dsEnquiries As New DataSet

#End Region

#Region " Initialization "

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteStart.DateTime = DateAdd(DateInterval.Month, -2, Date.Now.Date)
        dteEnd.DateTime = Date.Now.Date
    End Sub
    Public Sub GetEnquiries()
        ' The editors' values become the date range sent to the service; `CDate` runs before the
        ' `Try`, so its conversion is not handled by this method's `Catch`.
        Dim dteEnquiriesFrom As Date = CDate(dteStart.EditValue)
        Dim dteEnquiriesTo As Date = CDate(dteEnd.EditValue)
        Me.Cursor = Cursors.WaitCursor
        General.Status("Reading Enquiries")
        Try
            ' Credentials and the user id (as a string) go with every call; only the first table
            ' of the returned set is bound.
            dsEnquiries = General.VS.GetEnquiries(General.Username, General.Password, CStr(General.UserID), dteEnquiriesFrom, dteEnquiriesTo)
            BSEnquiries.DataSource = dsEnquiries.Tables(0)
            BindControls()
            General.Status("Enquiries Loaded")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.Status("Error Reading Enquiries")
            General.MsgBoxDX("Error reading Enquiries: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub BindControls()
        ' Records which binding step was reached, 0 to 9, so the error message can show where
        ' binding failed.
        Dim iPosition As Integer = 0
        Try
            ' Each refresh calls this again, and clearing first keeps a control from getting a
            ' second binding on the same property, which would make `Add` throw.
            Me.lblGuestName.DataBindings.Clear()
            Me.lblGuestName.DataBindings.Add("Text", BSEnquiries, "ContactName")

            iPosition = 1
            Me.lblEmailAddress.DataBindings.Clear()
            Me.lblEmailAddress.DataBindings.Add("Text", BSEnquiries, "Email")

            iPosition = 2
            Me.lblTelephone.DataBindings.Clear()
            Me.lblTelephone.DataBindings.Add("Text", BSEnquiries, "Telephone")

            iPosition = 3
            Me.txtEnquiryDate.DataBindings.Clear()
            Me.txtEnquiryDate.DataBindings.Add("EditValue", BSEnquiries, "EnquiryDate")

            iPosition = 4
            Me.lblProperty.DataBindings.Clear()
            Me.lblProperty.DataBindings.Add("Text", BSEnquiries, "MCPropertyName")

            iPosition = 5
            Me.txtArrivalDate.DataBindings.Clear()
            Me.txtArrivalDate.DataBindings.Add("EditValue", BSEnquiries, "ArrivalDate")

            iPosition = 6
            Me.txtDepartureDate.DataBindings.Clear()
            Me.txtDepartureDate.DataBindings.Add("EditValue", BSEnquiries, "DepartureDate")

            iPosition = 7
            Me.txtPartySize.DataBindings.Clear()
            Me.txtPartySize.DataBindings.Add("EditValue", BSEnquiries, "PartySize")

            iPosition = 8
            Me.lblOrigin.DataBindings.Clear()
            Me.lblOrigin.DataBindings.Add("Text", BSEnquiries, "Origin")

            iPosition = 9
            Me.txtComments.DataBindings.Clear()
            Me.txtComments.DataBindings.Add("EditValue", BSEnquiries, "Comments")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("There was an binding controls to date. Error code: " & iPosition & vbCrLf & vbCrLf & _
                               ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Fires when the user navigates or the data source is replaced, keeping the nights label in
    ''' step with the shown record.
    ''' </summary>
    Private Sub BSEnquiries_CurrentChanged(sender As Object, e As System.EventArgs) Handles BSEnquiries.CurrentChanged

        ' `Position` is -1 when the source has no rows, so the dates are read only when a current
        ' row exists.
        If Me.BSEnquiries.Position >= 0 Then
            Dim dtArr As Date = Me.BSEnquiries.Current("ArrivalDate")
            Dim dtdep As Date = Me.BSEnquiries.Current("DepartureDate")


            Dim intDiff As Integer
            ' Counts day boundaries crossed, so arrival on day 3 and departure on day 10 gives 7
            ' nights.
            intDiff = DateDiff(DateInterval.Day, dtArr, dtdep)
            Me.lblNights.Text = intDiff
        Else
            Me.lblNights.Text = "-"
        End If
    End Sub

#End Region

#Region " Button Clicks "

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        GetEnquiries()
    End Sub

#End Region

#Region " Label Clicks "

    Private Sub lblEmailAddress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblEmailAddress.Click
        ' The address is trimmed and lowercased, and a `mailto:` link is opened only if the label
        ' is not blank.
        Dim sEmail As String = Me.lblEmailAddress.Text.Trim.ToLower
        If sEmail <> "" Then
            System.Diagnostics.Process.Start("mailto:" & sEmail)
        End If
    End Sub


#End Region

    Private Sub txtPartySize_CustomDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles txtPartySize.CustomDisplayText
        ' Three stored values get fixed wording; any other value, for example 4, is shown as its
        ' own number.
        Select Case e.Value
            Case -1
                e.DisplayText = "Not specified"
            Case 0
                e.DisplayText = "Not known"
            Case 99
                e.DisplayText = "More than 20"
            Case Else
                e.DisplayText = CStr(e.Value)
        End Select
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' In demo mode the button does nothing and shows no message.
        If General.DemoMode Then Exit Sub

        ' `AndAlso` means the confirmation is only asked for when a record is selected.
        If BSEnquiries.Position >= 0 AndAlso General.MsgBoxDX("Are you sure you would like to delete the selected Enquiry?", _
                                       "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Try
                Dim intEnquiryId As Integer = Me.BSEnquiries.Current("ID")
                Dim strResult As String = General.VS.DeleteEnquiry(General.Username, General.Password, CStr(General.UserID), intEnquiryId)
                ' The service signals success with an empty result, and only then is the row
                ' removed from the local table.
                If strResult = "" Then
                    Me.BSEnquiries.RemoveCurrent()
                    General.Status("Enquiry Deleted")
                Else
                    Me.Cursor = Cursors.Default
                    General.MsgBoxDX("Error deleting Enquiry: " & strResult, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                General.MsgBoxDX("Error deleting Enquiry: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub
End Class
