' Runs a settings panel that builds copy-ready iframe snippets embedding a property's media
' player, calendar, quoter, booker, search grid, details and mailing-list pages, and also loads
' and saves listing-account settings, per-property description and rate sets, and include HTML
' through remote service calls. GenerateCodes fills the text boxes that the clipboard buttons
' copy. Selecting the account tab loads the account and property-list datasets. The save routine
' posts only changed rows back, then saves the include HTML. The include HTML is loaded when the
' availability calendar sub-tab is entered and saved when any other sub-tab is chosen.
Imports System.ComponentModel

Public Class Panel3rdPartyWebsites
    ''' <summary>
    ''' These start empty, so HasChanges is False until a load replaces them; a save before the
    ''' first load therefore sends nothing.
    ''' </summary>
    Private dsHomeAwayAccount As New DataSet()
    Private dsHomeAwayPropertyList As New DataSet
    Private dsIncludeHTML As New DataSet
    ''' <summary>
    ''' Filtered view handed to the description-set lookup editor while it is open; ShownEditor
    ''' creates it and RowClick disposes it.
    ''' </summary>
    Private clone As DataView = Nothing

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' UserID is read only once here, so the label keeps the value present when the panel was
        ' constructed.
        lblHAText.Text = "Your Cylavio User ID is " & UserID

    End Sub

    ''' <summary>
    ''' Rebuilds all seven snippets from OwnerUserID, PropertyID and WebsitePreviewURL as they are
    ''' at call time, so it must run again after any of them changes; Chr(34) supplies the double
    ''' quotes around each attribute value.
    ''' </summary>
    Public Sub GenerateCodes()

        'generate media player code
        Dim mpCode As String = ""

        mpCode &= "<iframe id=" & Chr(34) & "ifrm" & Chr(34) & " name=" & Chr(34) & "ifrm" & Chr(34) & _
          " src=" & Chr(34) & "http://www.rentalsite.example/data/properties/" & OwnerUserID & "/" & PropertyID & "/" & Chr(34) & " scrolling=" & Chr(34) & "auto" & Chr(34) & " "
        mpCode &= "width=" & Chr(34) & "800" & Chr(34) & " height=" & Chr(34) & "500" & Chr(34) & " frameborder=" & Chr(34) & "3" & Chr(34) & ">"
        mpCode &= "Unable to show Media Player</iframe>"
        txtMediaPlayer.Text = mpCode

        'generate calendar code
        Dim calCode As String = ""

        ' For PropertyID 42 the src ends in /EmbedCalendar.aspx?PropertyID=42&Rows=4&Cols=3, with
        ' Rows and Cols passed unchanged to the page.
        calCode &= "<iframe id=" & Chr(34) & "ifrm" & Chr(34) & " name=" & Chr(34) & "ifrm" & Chr(34) & _
             " src=" & Chr(34) & WebsitePreviewURL & "/EmbedCalendar.aspx?PropertyID=" & PropertyID & "&Rows=4&Cols=3" & Chr(34) & " scrolling=" & Chr(34) & "auto" & Chr(34) & " "


        calCode &= "width=" & Chr(34) & "800" & Chr(34) & " height=" & Chr(34) & "500" & Chr(34) & " frameborder=" & Chr(34) & "3" & Chr(34) & ">"
        calCode &= "Unable to show Availability Calendar</iframe>"
        txtCalendar.Text = calCode

        'generate quoter code
        Dim qCode As String = ""

        qCode &= "<iframe id=" & Chr(34) & "ifrm" & Chr(34) & " name=" & Chr(34) & "ifrm" & Chr(34) & _
             " src=" & Chr(34) & WebsitePreviewURL & "/EmbedQuoter.aspx?PropertyID=" & PropertyID & Chr(34) & " scrolling=" & Chr(34) & "auto" & Chr(34) & " "


        qCode &= "width=" & Chr(34) & "800" & Chr(34) & " height=" & Chr(34) & "500" & Chr(34) & " frameborder=" & Chr(34) & "3" & Chr(34) & ">"
        qCode &= "Unable to show Quoter</iframe>"
        txtQuoter.Text = qCode


        'generate booker code
        Dim bCode As String = ""

        ' The booker is the only snippet whose query string carries the owner's ID, as UID,
        ' alongside the PropertyID; it shares the 1200-pixel height with the search grid and
        ' details frames.
        bCode &= "<iframe id=" & Chr(34) & "ifrm" & Chr(34) & " name=" & Chr(34) & "ifrm" & Chr(34) & _
             " src=" & Chr(34) & WebsitePreviewURL & "/Booker/EmbedBooker.aspx?PropertyID=" & PropertyID & "&UID=" & OwnerUserID & Chr(34) & " scrolling=" & Chr(34) & "auto" & Chr(34) & " "


        bCode &= "width=" & Chr(34) & "800" & Chr(34) & " height=" & Chr(34) & "1200" & Chr(34) & " frameborder=" & Chr(34) & "3" & Chr(34) & ">"
        bCode &= "Unable to show Booker</iframe>"
        txtBooker.Text = bCode

        'generate search grid code
        Dim sCode As String = ""

        ' The search grid and mailing-list pages take no property parameter, so their snippets are
        ' the same for every property.
        sCode &= "<iframe id=" & Chr(34) & "ifrm" & Chr(34) & " name=" & Chr(34) & "ifrm" & Chr(34) & _
            " src=" & Chr(34) & WebsitePreviewURL & "/EmbedGrid.aspx" & Chr(34) & " scrolling=" & Chr(34) & "auto" & Chr(34) & " "

        sCode &= "width=" & Chr(34) & "800" & Chr(34) & " height=" & Chr(34) & "1200" & Chr(34) & " frameborder=" & Chr(34) & "3" & Chr(34) & ">"
        sCode &= "Unable to show Search Grid</iframe>"
        txtSearchGrid.Text = sCode

        'generate property details code
        Dim pdCode As String = ""

        pdCode &= "<iframe id=" & Chr(34) & "ifrm" & Chr(34) & " name=" & Chr(34) & "ifrm" & Chr(34) & _
            " src=" & Chr(34) & WebsitePreviewURL & "/EmbedDetails.aspx?PropertyID=" & PropertyID & Chr(34) & " scrolling=" & Chr(34) & "auto" & Chr(34) & " "

        pdCode &= "width=" & Chr(34) & "800" & Chr(34) & " height=" & Chr(34) & "1200" & Chr(34) & " frameborder=" & Chr(34) & "3" & Chr(34) & ">"
        pdCode &= "Unable to show Property Details</iframe>"
        txtPropertyDetails.Text = pdCode


        'generate mailing list code
        Dim mlCode As String = ""

        mlCode &= "<iframe id=" & Chr(34) & "ifrm" & Chr(34) & " name=" & Chr(34) & "ifrm" & Chr(34) & _
            " src=" & Chr(34) & WebsitePreviewURL & "/EmbedMailingList.aspx" & Chr(34) & " scrolling=" & Chr(34) & "auto" & Chr(34) & " "

        ' Only the mailing list uses the small 250 by 200 frame.
        mlCode &= "width=" & Chr(34) & "250" & Chr(34) & " height=" & Chr(34) & "200" & Chr(34) & " frameborder=" & Chr(34) & "3" & Chr(34) & ">"
        mlCode &= "Unable to show Mailing List</iframe>"
        txtMailingList.Text = mlCode

    End Sub

    Private Sub btnMediaPlayerClipboard_Click(sender As System.Object, e As System.EventArgs) Handles btnMediaPlayerClipboard.Click
        ' Clipboard.SetText throws on an empty string, so the copy buttons depend on GenerateCodes
        ' having filled the boxes first; the exception is not caught in these handlers.
        System.Windows.Forms.Clipboard.SetText(txtMediaPlayer.Text)
    End Sub

    Private Sub btnCalendarClipboard_Click(sender As System.Object, e As System.EventArgs) Handles btnCalendarClipboard.Click
        System.Windows.Forms.Clipboard.SetText(txtCalendar.Text)
    End Sub

    Private Sub btnQuoterClipboard_Click(sender As System.Object, e As System.EventArgs) Handles btnQuoterClipboard.Click
        System.Windows.Forms.Clipboard.SetText(txtQuoter.Text)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the customize page in the default browser through the shell.
        Process.Start("http://www.rentalsite.example/PropertyManager/Customize.aspx")

    End Sub

    Private Sub btnBookerClipBoard_Click(sender As System.Object, e As System.EventArgs) Handles btnBookerClipBoard.Click

        System.Windows.Forms.Clipboard.SetText(txtBooker.Text)
    End Sub

    Private Sub btnSearchGridToClipboard_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchGridToClipboard.Click
        System.Windows.Forms.Clipboard.SetText(txtSearchGrid.Text)
    End Sub


    Private Sub btnMailingListToClipBoard_Click(sender As System.Object, e As System.EventArgs) Handles btnMailingListToClipBoard.Click
        System.Windows.Forms.Clipboard.SetText(txtMailingList.Text)
    End Sub

    Private Sub btnPropertyDetailsToClipBoard_Click(sender As System.Object, e As System.EventArgs) Handles btnPropertyDetailsToClipBoard.Click
        System.Windows.Forms.Clipboard.SetText(txtPropertyDetails.Text)
    End Sub

    Public Sub SaveHomeAwayDetails()

        ' In demo mode nothing is sent, not even the include HTML saved at the end.
        If DemoMode Then Exit Sub

        ' EndEdit pushes the bound checkbox value into the row first; without it, HasChanges would
        ' miss an edit still pending in the binding source.
        Me.BSHomeAwayAccount.EndEdit()

        'save the HomeAway account settings
        Try
            If dsHomeAwayAccount.HasChanges Then

                Me.Cursor = Cursors.WaitCursor
                ' Only the changed rows are sent; an empty string back means success, and any
                ' other text is the error shown to the user.
                Dim x As String = Cylavio.SaveHAAccountDetails(Username, Password, General.UserID, dsHomeAwayAccount.GetChanges())
                Me.Cursor = Cursors.Default
                If (x <> "") Then
                    MsgBoxDX("Error: " & x, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' AcceptChanges runs only on success, so rejected rows stay modified and are
                    ' sent again on the next save.
                    dsHomeAwayAccount.AcceptChanges()
                End If

            End If
        Catch ex As Exception
            ' The cursor is reset here because the exception may be thrown while the wait cursor
            ' is showing; each save section has its own Try, so a failure in one does not stop the
            ' others.
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


        'save the property list and rate and description sets
        Try
            ' Posts the focused grid row and any open cell editor to the data source.
            GridViewHomeAwayProperties.PostEditor()
            ' Together with PostEditor and the EndEdit below, this moves an in-progress grid edit
            ' all the way into the dataset before HasChanges is checked.
            GridViewHomeAwayProperties.UpdateCurrentRow()
            BSHomeAwayPropertyList.EndEdit()
            If dsHomeAwayPropertyList.HasChanges Then

                Me.Cursor = Cursors.WaitCursor
                Dim x As String = VS.SaveHAPropertyList(Username, Password, General.UserID, dsHomeAwayPropertyList.GetChanges())
                Me.Cursor = Cursors.Default
                If (x <> "") Then
                    MsgBoxDX("Error: " & x, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    dsHomeAwayPropertyList.AcceptChanges()
                End If

            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        'save the embed codes include HTML
        SaveIncludeHTML()

    End Sub
    ''' <summary>
    ''' Replaces both datasets with fresh copies from the services; the binding sources receive the
    ''' new tables, so controls bound earlier follow them without rebinding.
    ''' </summary>
    Public Sub GetHomeAwayDetails()

        'get the HomeAway account details
        Try
            Me.Cursor = Cursors.WaitCursor
            dsHomeAwayAccount = Cylavio.GetHAAccountDetails(Username, Password, General.UserID)
            ' Tables(0) must exist in the returned set; if it does not, the exception is reported
            ' and the property list below is still loaded.
            BSHomeAwayAccount.DataSource = dsHomeAwayAccount.Tables(0)
            BindHADetails()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


        'get the Property, rate and description sets
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The returned set is expected in a fixed order: properties in table 0, description
            ' sets in table 1 and rate sets in table 2.
            dsHomeAwayPropertyList = VS.GetHAPropertyList(Username, Password, General.UserID)
            BSHomeAwayPropertyList.DataSource = dsHomeAwayPropertyList.Tables(0)
            gleHADescriptionSet.DataSource = dsHomeAwayPropertyList.Tables(1)
            gleHARateSet.DataSource = dsHomeAwayPropertyList.Tables(2)
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Public Sub BindHADetails()

        ' The binding targets the binding source, not a table, so adding it once is enough across
        ' reloads; adding the same property binding twice would throw. As a Static local in an
        ' instance method, the flag is kept per panel instance.
        Static DataBound As Boolean = False
        If Not DataBound Then
            ckHomeAwayEnabled.DataBindings.Add("EditValue", BSHomeAwayAccount, "HomeAwayEnabled")
            DataBound = True
        End If

    End Sub


    Private Sub tabMain_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabMain.SelectedPageChanged

        ' Reloads from the services on every visit to this tab.
        If e.Page Is tbHomeAway Then
            GetHomeAwayDetails()
        End If

    End Sub

    Private Sub tbEmbedHTML_SelectedPageChanging(sender As System.Object, e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tbEmbedHTML.SelectedPageChanging

        ' e.Page is the page being switched to: entering the availability calendar page loads the
        ' include HTML, and moving to any other page saves it.
        If e.Page Is tbAvailabilityCalendar Then
            GetIncludeHTML()
        Else
            SaveIncludeHTML()
        End If


    End Sub

    Public Sub GetIncludeHTML()

        'get the include HTML
        Try
            Me.Cursor = Cursors.WaitCursor
            dsIncludeHTML = VS.GetEmbedCodesIncludeHTML(Username, Password, General.UserID)
            BSIncludeHTML.DataSource = dsIncludeHTML.Tables(0)
            BindEmbedHTMLInclude()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Public Sub SaveIncludeHTML()

        'save the include HTML
        Try
            ' EndEdit commits the editor's pending value to the row before HasChanges is checked;
            ' success and failure handling match the account save.
            BSIncludeHTML.EndEdit()
            If dsIncludeHTML.HasChanges Then

                Me.Cursor = Cursors.WaitCursor
                Dim x As String = VS.SaveEmbedCodesIncludeHTML(Username, Password, General.UserID, dsIncludeHTML.GetChanges())
                Me.Cursor = Cursors.Default
                If (x <> "") Then
                    MsgBoxDX("Error: " & x, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    dsIncludeHTML.AcceptChanges()
                End If

            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Public Sub BindEmbedHTMLInclude()

        ' Follows the same bind-once rule as BindHADetails, per panel instance.
        Static DataBound As Boolean = False
        If Not DataBound Then
            txtEmbedAvailabilityHTML.DataBindings.Add("EditValue", BSIncludeHTML, "EmbedAvailabilityHTML")
            DataBound = True
        End If

    End Sub

    Private Sub tbEmbedHTML_Click(sender As System.Object, e As System.EventArgs) Handles tbEmbedHTML.Click

    End Sub

    Private Sub ckHomeAwayEnabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckHomeAwayEnabled.CheckedChanged
        ' Property rows can only be edited while the enabled box is checked.
        GridHomeAwayProperties.Enabled = ckHomeAwayEnabled.Checked
    End Sub

    Private Sub GridViewHomeAwayProperties_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridViewHomeAwayProperties.ShownEditor

        ' Narrows the description-set lookup to sets belonging to the focused property; for a row
        ' with ID 7 the filter is [PropertyID] = 7.
        If GridViewHomeAwayProperties.FocusedColumn Is colHomeAwayDescriptionSetID Then

            Dim dr As DataRow = _
                GridViewHomeAwayProperties.GetDataRow(GridViewHomeAwayProperties.FocusedRowHandle)
            ' GetDataRow gives Nothing for rows not backed by a DataRow, such as group rows, and
            ' the lookup then stays unfiltered.
            If dr Is Nothing Then Exit Sub
            Dim propertyID As Integer = dr("ID")
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim editor As DevExpress.XtraEditors.GridLookUpEdit = CType(view.ActiveEditor, DevExpress.XtraEditors.GridLookUpEdit)
            Dim dt As DataTable = editor.Properties.DataSource
            clone = New DataView(dt)
            clone.RowFilter = "[PropertyID] = " & propertyID
            ' The view replaces the editor's source while it is shown; the rate-set lookup is left
            ' unfiltered.
            editor.Properties.DataSource = clone
        End If

    End Sub

    Private Sub GridViewHomeAwayProperties_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridViewHomeAwayProperties.RowClick

        ' Releases the filtered view made by ShownEditor when a row is clicked.
        If Not clone Is Nothing Then
            clone.Dispose()
            clone = Nothing
        End If

    End Sub


End Class
