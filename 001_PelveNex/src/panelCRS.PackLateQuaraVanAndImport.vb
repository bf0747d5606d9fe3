' Drives the booking panel's property print previews, rate discounts, Packlate booking load and
' save, QuaraVan search display, embedded email browser and CSV booking import. Most actions read
' the current row of a BindingSource and call a web service on VS with Username, Password and
' UserID. On failure they put the cursor back and report with MsgBoxDX. Packlate edits are always
' offered for saving before a reload, and the reload is abandoned while unsaved changes remain.
' QuaraVan results arrive through the SearchComplete event, fill BSQuaraVanSearch, and then feed
' the contact fields and the detail report.
Imports PelveNex.CylavioWS
Imports System.Net.Mail
Imports DevExpress.XtraGauges.Core.Model

Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Partial Public Class panelCRS
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Builds a property sheet and opens it in a ribbon preview. TourOp True takes the booking
    ''' fields from the current row of BSTOBookingsList, False from BSAdminCylavioBookings. The
    ''' chosen list must have a current row, because Current is read without a check.
    ''' </summary>
    Public Sub PrintProperty(ByVal TourOp As Boolean, ByVal PropDetails As strucAdminPropertyDetails)

        Dim Rpt = New CRSAdminPrintProperty
        ' The report's data source is the image list, so the report iterates those rows while
        ' every label below is set once from the booking and property fields.
        Rpt.DataSource = PropDetails.dsImageList


        If TourOp = False Then
            Rpt.lblTORef.Text = BSAdminCylavioBookings.Current("Ref")
            Rpt.lblCylavioBookingID.Text = BSAdminCylavioBookings.Current("LiveBookingID")
            Rpt.lblGuestName.Text = BSAdminCylavioBookings.Current("GuestName")
            ' The date is formatted as a three-letter month, a two-digit day and a four-digit
            ' year.
            Rpt.lblArrivalDate.Text = Format(BSAdminCylavioBookings.Current("ArrivalDate"), "MMM dd, yyyy")
            Rpt.lblDepartureDate.Text = Format(BSAdminCylavioBookings.Current("DepartureDate"), "MMM dd, yyyy")
            Rpt.lblNnights.Text = BSAdminCylavioBookings.Current("Nights")
        Else
            Rpt.lblTORef.Text = BSTOBookingsList.Current("Ref")
            ' Tour operator bookings carry no Cylavio booking ID, so the label is blanked rather
            ' than left at its designer text.
            Rpt.lblCylavioBookingID.Text = ""
            Rpt.lblGuestName.Text = BSTOBookingsList.Current("GuestName")
            Rpt.lblArrivalDate.Text = Format(BSTOBookingsList.Current("ArrivalDate"), "MMM dd, yyyy")
            Rpt.lblDepartureDate.Text = Format(BSTOBookingsList.Current("DepartureDate"), "MMM dd, yyyy")
            Rpt.lblNnights.Text = BSTOBookingsList.Current("Nights")

        End If

        Rpt.lblMCCompanyName.Text = PropDetails.MCName
        Rpt.lblMCPhone.Text = PropDetails.MCTelephone
        Rpt.lblMCContact.Text = PropDetails.MCContactName
        Rpt.lblMCEmail.Text = PropDetails.MCEmail
        Rpt.lblPropertyID.Text = PropDetails.PropertyID
        Rpt.lblLBC.Text = PropDetails.LBC
        Rpt.lblAC.Text = PropDetails.AC
        Rpt.lblGC.Text = PropDetails.GC
        Rpt.lblBedrooms.Text = PropDetails.Beds
        Rpt.lblBathrooms.Text = PropDetails.Bathrooms
        ' The class and community values are trimmed to drop any padding before they are shown.
        Rpt.lblClassification.Text = PropDetails.PropertyClass.Trim
        Rpt.lblPropertyName.Text = PropDetails.MCPropertyName
        Rpt.lblPropertyAddress.Text = PropDetails.VillaAddress
        Rpt.lblCommunity.Text = PropDetails.Community.Trim
        Rpt.lblPropertyPhone.Text = PropDetails.VillaPhone

        Rpt.ckPool.Checked = PropDetails.Pool
        Rpt.ckSpa.Checked = PropDetails.Spa
        Rpt.ckGamesRoom.Checked = PropDetails.GamesRoom
        Rpt.ckGasFree.Checked = PropDetails.GasFree

        ' The preview is modal, so the report is disposed only after the user closes it.
        Rpt.ShowRibbonPreviewDialog()
        Rpt.Dispose()

    End Sub

#Region "Email"

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' Each navigation runs only when the browser's history allows it, so the buttons do
        ' nothing at either end of the history.
        If wbEmail.CanGoBack Then wbEmail.GoBack()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If wbEmail.CanGoForward Then wbEmail.GoForward()
    End Sub

    Private Sub btnEmailHome_Click(sender As Object, e As EventArgs) Handles btnEmailHome.Click
        ' Home returns the embedded browser to a fixed webmail login page.
        wbEmail.Navigate("https://login.secureserver.net")
    End Sub

#End Region

    Private Sub ckShowAvailableOnly_CheckedChanged(sender As Object, e As EventArgs) Handles ckShowAvailableOnly.CheckedChanged
        If ckShowAvailableOnly.Checked = True Then
            ' Keeps only rows whose Available column equals -1, and an empty filter shows every
            ' row again.
            BSAvailableProperties.Filter = "Available=-1"
        Else
            BSAvailableProperties.Filter = ""
        End If
    End Sub

    Private Sub PanelGetBookings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub PanelGetBookings_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            ' Paste is allowed only while the panel is visible. The GotFocus and LostFocus
            ' handlers below switch the same option as the editor gains and loses focus.
            reEmailTemplates.Options.Behavior.Paste = DevExpress.XtraRichEdit.DocumentCapability.Default
        Else
            reEmailTemplates.Options.Behavior.Paste = DevExpress.XtraRichEdit.DocumentCapability.Disabled
        End If
    End Sub

    Private Sub btnTOPrintProperty_Click(sender As Object, e As EventArgs) Handles btnTOPrintProperty.Click
        ' Position is -1 when the list is empty, and this check guarantees the row that
        ' PrintProperty reads without checking.
        If BSTOBookingsList.Position < 0 Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Looks up the property details for the booking's ID and PropertyID. The cursor is
            ' reset before the preview opens because the preview is modal.
            Dim PropDetails = VS.CRSGetAdminPropertyDetails(Username, Password, UserID, BSTOBookingsList.Current("ID"), BSTOBookingsList.Current("PropertyID"))
            Me.Cursor = Cursors.Default
            PrintProperty(True, PropDetails)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting Property Details: " & ex.Message, "Oops!", , MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Reduces the CRS rate by Percent and writes the result to txtRate. With a CRS rate of 200 and
    ''' Percent 10, the discount is 20.00 and the bookable rate is 180.00.
    ''' </summary>
    Public Sub CalcMCRate(ByVal Percent As Decimal)

        Dim CRSRate As Decimal = txtCRS_Rate.EditValue
        ' Math.Round on a Decimal rounds halves to even. A 5 percent discount on 2.50 is 0.125,
        ' which becomes 0.12 and gives a bookable rate of 2.38.
        Dim DiscountRate As Decimal = Math.Round(((Percent / 100) * CRSRate), 2)
        Dim BookableRate As Decimal = CRSRate - DiscountRate
        txtRate.EditValue = BookableRate

    End Sub

    Private Sub btnCalcRateToMC_Click(sender As Object, e As EventArgs) Handles btnCalcRateToMC.Click
        CalcMCRate(10)
    End Sub

    Private Sub btnEmailTOToConfirm_Click(sender As Object, e As EventArgs) Handles btnEmailTOToConfirm.Click
    End Sub

    Private Sub btnAdd5PC_Click(sender As Object, e As EventArgs) Handles btnAdd5PC.Click
        CalcMCRate(5)
    End Sub

    Private Sub reEmailTemplates_GotFocus(sender As Object, e As EventArgs) Handles reEmailTemplates.GotFocus
        reEmailTemplates.Options.Behavior.Paste = DevExpress.XtraRichEdit.DocumentCapability.Default
    End Sub

    Private Sub reEmailTemplates_LostFocus(sender As Object, e As EventArgs) Handles reEmailTemplates.LostFocus
        reEmailTemplates.Options.Behavior.Paste = DevExpress.XtraRichEdit.DocumentCapability.Disabled
    End Sub

#Region "Packlate"

    Private Sub btnRefreshPacklate_Click(sender As Object, e As EventArgs) Handles btnRefreshPacklate.Click
        ' Any pending edits are saved first. If they are still pending afterwards, the save
        ' failed, and reloading would throw those edits away, so the refresh stops.
        SavePacklateBookingList()
        If dsPacklateBookings.HasChanges Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Only the date part of each picker is sent, passed through
            ' ConvertDateKindToUnspecified. The checkbox decides whether cancelled bookings are
            ' included.
            dsPacklateBookings = VS.GetPLBookings(Username, Password, UserID, ckIncludePackLateCancelledBookings.Checked, ConvertDateKindToUnspecified(dtePackLateFrom.DateTime.Date), ConvertDateKindToUnspecified(dtePackLateTo.DateTime.Date))
            ' The grid is bound to the first table of the returned set, replacing the previous
            ' binding.
            BSPacklateBookings.DataSource = dsPacklateBookings.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error loading Packlate bookings: " & ex.Message, "oops!", , MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub dtePackLateFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dtePackLateFrom.EditValueChanged
        ' Raising the To picker's minimum to the From date stops a range that ends before it
        ' starts.
        dtePackLateTo.Properties.MinValue = CDate(dtePackLateFrom.EditValue) 'validate the to date in the packlate screen
    End Sub

    Public Sub SavePacklateBookingList()
        ' EndEdit commits the edit in progress to the DataSet, so HasChanges also sees a row the
        ' user has not yet left.
        BSPacklateBookings.EndEdit()

        If dsPacklateBookings.HasChanges Then
            Try
                Me.Cursor = Cursors.WaitCursor
                ' Only changed rows are sent, and an empty result string means success.
                Dim Result As String = VS.SavePLBookings(Username, Password, UserID, dsPacklateBookings.GetChanges)
                Me.Cursor = Cursors.Default
                If Result = "" Then
                    ' AcceptChanges marks the rows as unchanged, so they are not sent again. On an
                    ' error they stay changed, which blocks the next refresh.
                    dsPacklateBookings.AcceptChanges()
                Else
                    MsgBoxDX("Error saving Packlate bookings: " & Result, "oops!", , MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving Packlate bookings: " & ex.Message, "oops!", , MessageBoxIcon.Information)
            End Try
        End If
    End Sub

#End Region

#Region "QuaraVan"

    Private Sub CRSPropertySearch_SearchComplete(Result As DataSet) Handles CRSPropertySearch.SearchComplete
        BSQuaraVanSearch.DataSource = Result.Tables(0)
        ' The caption shows the row count of the first table, such as "12 Properties Found".
        GridViewHBPropertyList.ViewCaption = Result.Tables(0).Rows.Count & " Properties Found"
    End Sub

    Private Sub tabControl_Click(sender As Object, e As EventArgs) Handles tabControl.Click

    End Sub

    Private Sub BSQuaraVanSearch_CurrentChanged(sender As Object, e As EventArgs) Handles BSQuaraVanSearch.CurrentChanged
        ' For these two user IDs, the management company name, phone and email are replaced by
        ' fixed demo values. The contact name is still shown as stored.
        Dim Demo As Boolean = If(eUser.ID = 15426 Or eUser.ID = 18270, True, False)

        ' With no current row, every contact field and the picture are cleared, so nothing stays
        ' from the previous selection.
        If BSQuaraVanSearch.Position < 0 Then
            txtMC.Text = ""
            txtContact.Text = ""
            txtPhone.Text = ""
            linkMCEmail.Text = ""
            picVilla.ImageLocation = ""
        Else

            ' The image path is ImageRootURL followed by OwnerUserID, ID, "Images/Front" and the
            ' Image file name. For example, owner 7, property 42 and image a.jpg give root +
            ' "7/42/Images/Front/a.jpg".
            Dim ImageURL As String = ImageRootURL & BSQuaraVanSearch.Current("OwnerUserID") & "/" & BSQuaraVanSearch.Current("ID") & "/Images/Front/" & _
            BSQuaraVanSearch.Current("Image")

            txtMC.Text = If(Demo = False, BSQuaraVanSearch.Current("MCName"), "Sunvale Demo")
            txtContact.Text = BSQuaraVanSearch.Current("MCContactName")
            txtPhone.Text = If(Demo = False, BSQuaraVanSearch.Current("MCTelephone"), "407 000 0000")
            linkMCEmail.Text = If(Demo = False, BSQuaraVanSearch.Current("MCEmail"), "info@sunvale.example")
            picVilla.ImageLocation = ImageURL

        End If

    End Sub

    Private Sub btnQuaraVanBook_Click(sender As Object, e As EventArgs) Handles btnQuaraVanBook.Click
        ' The warning appears only when the search option's value is False. It is informational
        ' and does not stop the handler.
        If Not CRSPropertySearch.radQuaraVanSearchProperties.EditValue Then
            MsgBoxDX("Warning, this is not a CRS enabled property, so only book this if you have" & vbNewLine _
                     & "already spoken with the Property Manager and agreed the rate", "Warning", , MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub linkMCEmail_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkMCEmail.LinkClicked
        Dim mail As String = linkMCEmail.Text.Trim

        ' A blank or whitespace-only link is ignored, so no empty mailto is started.
        If mail <> "" Then
            Diagnostics.Process.Start("mailto:" & mail) 'open email in the default mail program
        End If
    End Sub

    Private Sub btnDetails_Click(sender As Object, e As EventArgs) Handles btnDetails.Click
        ShowQuaraVanPropertyDetails()
    End Sub

    Public Sub ShowQuaraVanPropertyDetails()

        Dim Demo As Boolean = If(eUser.ID = 15426 Or eUser.ID = 18270, True, False)

        ' This returns before the wait cursor is set, so there is no cursor to restore on an empty
        ' list.
        If BSQuaraVanSearch.Position < 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim dsImages As DataSet = Nothing
        Try
            ' If the image list cannot be fetched, the cursor is restored and the method returns
            ' before any report is built.
            dsImages = VS.GetCRSImageList(Username, Password, UserID, BSQuaraVanSearch.Current("ID"))
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting Property Details: " & ex.Message, "Oops!", , MessageBoxIcon.Information)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default

        Dim Rpt As New QuaraVanViewPropertyDetailReport
        Rpt.DataSource = dsImages

        Rpt.lblMCCompanyName.Text = If(Demo = False, BSQuaraVanSearch.Current("MCName"), "Sunvale Demo Property Management")
        Rpt.lblMCPhone.Text = If(Demo = False, BSQuaraVanSearch.Current("MCTelephone"), "407 000 0000")
        Rpt.lblMCContact.Text = BSQuaraVanSearch.Current("MCContactName")
        Rpt.lblMCEmail.Text = If(Demo = False, BSQuaraVanSearch.Current("MCEmail"), "info@sunvale.example")
        Rpt.lblPropertyID.Text = BSQuaraVanSearch.Current("ID")
        Rpt.lblBedrooms.Text = BSQuaraVanSearch.Current("Bedrooms")
        Rpt.lblBathrooms.Text = BSQuaraVanSearch.Current("Bathrooms")
        Rpt.lblClassification.Text = BSQuaraVanSearch.Current("Class")
        Rpt.lblPropertyName.Text = BSQuaraVanSearch.Current("MCPropertyName")
        ' In demo mode the address is also replaced, while the bedroom count, class and community
        ' are still shown as stored.
        Rpt.lblPropertyAddress.Text = If(Demo = False, BSQuaraVanSearch.Current("PropertyAddress1"), "DemoMode")
        Rpt.lblCommunity.Text = BSQuaraVanSearch.Current("Community")

        Rpt.ckPool.Checked = BSQuaraVanSearch.Current("Pool")
        Rpt.ckSpa.Checked = BSQuaraVanSearch.Current("Spa")
        Rpt.ckGamesRoom.Checked = BSQuaraVanSearch.Current("GamesRoom")
        Rpt.ckGasFree.Checked = BSQuaraVanSearch.Current("GasFree")

        ' Disposal follows the modal preview, once the user has closed it.
        Rpt.ShowRibbonPreviewDialog()
        Rpt.Dispose()

    End Sub

#End Region

    Private Sub btnImportBookings_Click(sender As Object, e As EventArgs) Handles btnImportBookings.Click
        ImportCRSBookings()
    End Sub

    Public Sub ImportCRSBookings()

        Try

            'get the file name to open
            Dim openFile As New OpenFileDialog

            With openFile
                .CheckFileExists = True
                .Filter = "CSV files (*.csv)|*.csv"
                Dim result As DialogResult = openFile.ShowDialog()
                ' Cancelling the dialog ends the import with nothing sent.
                If result <> DialogResult.OK Then Exit Sub
                Dim filename As String = openFile.FileName

                'convert the CSV to a dataset
                Dim ds As DataSet = CreateImportDataSet(filename, "Bookings")
                ' When CreateImportDataSet returns Nothing, the user is told there is nothing to
                ' import and the service is not called.
                If ds Is Nothing Then
                    MsgBox("No Data to Import")
                    Exit Sub
                End If

                'save the CSV file to the db
                Me.Cursor = Cursors.WaitCursor
                ' The whole converted set is sent in one call, and an empty result string means
                ' the import succeeded.
                Dim SaveResult As String = VS.ImportHBBookings(Username, Password, UserID, ds)
                Me.Cursor = Cursors.Default

                If SaveResult = "" Then
                    Status("CRS Bookings Imported")
                    ' After a successful import, GetCylavioBookingsAdmin(True) is called before
                    ' the confirmation message.
                    GetCylavioBookingsAdmin(True)
                    MsgBoxDX("CRS Bookings Imported. Please check all communities, types and categories have imported correctly.", "Imported", , MessageBoxIcon.Information)
                Else
                    Status("Error importing bookings")
                    MsgBoxDX("Error importing bookings: " & SaveResult, "Imported", , MessageBoxIcon.Information)
                End If

            End With

        Catch ex As Exception
            ' The cursor is reset here because the exception may come from the service call made
            ' after the wait cursor was set.
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error importing bookings: " & ex.Message, "Oops!", , MessageBoxIcon.Information)
        End Try


    End Sub

End Class
