' Saves and restores a named view of the bookings grid as a pair of files. The DevExpress grid
' layout goes to the chosen path, and the filter values go to a sidecar file at that path with
' ".cylavio" appended, written with XmlSerializer. Loading restores the layout first, then reads
' the sidecar through a DataSet, pushes the values back into the controls and refreshes the view.
' FilterLoaded and FilterTimer are shared state: while a saved filter is active, the filter icon
' flashes. Cancelled or failed loads fall back to the default layout through
' LoadBookingsListLayout.
Imports System.IO                               ' for Streams
Imports System.Xml.Serialization                ' for XML Serialization

Partial Public Class panelBookingsList
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field names become the XML element names, and the load handler reads columns by those same
    ''' names. Renaming a field therefore breaks existing saved files. Dim inside a Structure
    ''' declares public fields, which XmlSerializer writes out.
    ''' </summary>
    Structure sFilters
        Dim PreviousGuests As Boolean
        Dim CurrentGuests As Boolean
        Dim ArrivingToday As Boolean
        Dim ArrivingWithinAWeek As Boolean
        Dim OtherFutureGuests As Boolean
        Dim ShowNativeBookings As Boolean
        Dim ShowAgentBookings As Boolean
        Dim ShowOutBoundBookings As Boolean
        Dim StartDate As Date
        Dim EndDate As Date
        Dim IncludeFinancials As Boolean
        Dim IncludeCancelled As Boolean
        Dim DatesMode As Integer
    End Structure

    ''' <summary>
    ''' Writes two files: the grid layout under the chosen name and the filter values under that
    ''' name plus ".cylavio". Loading expects both.
    ''' </summary>
    Private Sub SaveFilters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFilters.Click

        Dim XmlFilter As New sFilters

        Dim path As String

        ' store values...
        XmlFilter.PreviousGuests = ckViewPreviousGuests.Checked
        XmlFilter.CurrentGuests = ckViewCurrentGuests.Checked
        XmlFilter.ArrivingToday = ckViewGuestsArrivingToday.Checked
        XmlFilter.ArrivingWithinAWeek = ckViewGuestsArrivingWithinWeek.Checked
        XmlFilter.OtherFutureGuests = ckViewFutureGuests.Checked
        XmlFilter.ShowNativeBookings = ckShowNativeBookings.Checked
        XmlFilter.ShowAgentBookings = ckShowAgentBookings.Checked
        XmlFilter.ShowOutBoundBookings = ckShowOutboundBookings.Checked
        XmlFilter.StartDate = CDate(dteStartDate.DateTime)
        XmlFilter.EndDate = CDate(dteEndDate.DateTime)
        XmlFilter.IncludeFinancials = ckIncludeFinancials.Checked
        XmlFilter.IncludeCancelled = ckIncludeCancelled.Checked
        ' DatesMode holds the radio group's EditValue as an integer; CInt(Nothing) yields 0 if
        ' nothing is selected.
        XmlFilter.DatesMode = CInt(radSearchOnDate.EditValue)

        'try to get an existing file...
        dlgSave.InitialDirectory = General.MyDocumentsFolder & "Bookings List Filters/"
        ' The filter applies only to the layout file. A layout saved as "Week.xml" gets the
        ' sidecar "Week.xml.cylavio", which the dialog does not list.
        dlgSave.Filter = "XML Files (*.xml)|*.xml"

        If dlgSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim str As String = dlgSave.FileName.Trim
            ' A blank name clears the active-filter state instead of saving anything.
            If str <> "" Then
                path = str

                ' The sidecar is written before the layout. If serialization throws, no layout
                ' file is written and the flags stay as they were.
                Try

                    '' Now we can save our variable XmlFilter into a XML file as follows...
                    Using stream As New FileStream((path & ".cylavio"), FileMode.Create) '' create a new XML file with a stream.
                    ' The serializer is built from the structure's runtime type, so the root
                    ' element is named sFilters.
                    Dim x As New XmlSerializer((XmlFilter.GetType)) '' specifies the sFilters structure to represent the root element generated to the XML file.
                    '' Then next is to serialize the filters to the XML file through the stream.
                    x.Serialize(stream, XmlFilter)
                    '' Then close the stream as follows
                    stream.Close()
                    End Using

                    Dim myPOptions As DevExpress.Utils.OptionsLayoutGrid = New DevExpress.Utils.OptionsLayoutGrid
                    myPOptions.StoreAppearance = True
                    myPOptions.StoreDataSettings = True
                    myPOptions.StoreVisualOptions = True
                    myPOptions.StoreAllOptions = True

                    ' now write the DX layout file...
                    GridViewBookings.SaveLayoutToXml(path, DevExpress.Utils.OptionsLayoutBase.FullLayout)

                    ' The filter is marked active and the icon starts flashing. The tooltip shows
                    ' the path so the user can see which file is in effect.
                    FilterLoaded = True
                    FilterTimer.Enabled = True
                    btnLoadFilters.ToolTip = path

                Catch ex As Exception
                    General.MsgBoxDX("Error saving filters: " & ex.Message, "Oops!", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                End Try
            Else
                'reset the filters..
                FilterLoaded = False
                FilterTimer.Enabled = False
                btnLoadFilters.ToolTip = ""
            End If

        End If


    End Sub

    Private Sub btnLoadFilters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFilters.Click

        ' StartDate and EndDate are locals that hold the parsed values before they are stripped to
        ' the date part.
        Dim path As String
        Dim StartDate As Date
        Dim EndDate As Date

        dlgLoad.InitialDirectory = General.MyDocumentsFolder & "Bookings List Filters/"
        dlgLoad.Filter = "XML Files (*.xml)|*.xml"

        If dlgLoad.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim str As String = dlgLoad.FileName.Trim

            ' An OK result with a blank name is treated like a cancel and restores the default
            ' view.
            If str = "" Then
                'set back to default filter
                FilterLoaded = False
                FilterTimer.Enabled = False
                btnLoadFilters.ToolTip = ""
                ckIncludeCancelled.Checked = False
                LoadBookingsListLayout()
            Else
                path = str

                Try
                    ' The active-filter flags are set before any file is read. The Catch block
                    ' reverts them if the restore fails.
                    FilterLoaded = True
                    btnLoadFilters.ToolTip = path
                    FilterTimer.Enabled = True

                    Dim myPOptions As DevExpress.Utils.OptionsLayoutGrid = New DevExpress.Utils.OptionsLayoutGrid
                    myPOptions.StoreAppearance = True
                    myPOptions.StoreDataSettings = True
                    myPOptions.StoreVisualOptions = True
                    myPOptions.StoreAllOptions = True

                    ' The layout is restored before the control values, so the grid columns are in
                    ' place when the filters are reapplied.
                    GridViewBookings.RestoreLayoutFromXml(path, DevExpress.Utils.OptionsLayoutBase.FullLayout)

                    Dim DS As New DataSet
                    ' ReadXml infers a schema from the serialized structure. The sFilters root
                    ' with its child elements becomes one table, with one row whose columns are
                    ' the field names. The values arrive as strings, hence the CBool, CInt and
                    ' CDate conversions.
                    DS.ReadXml(path & ".cylavio")

                    ' If no table is inferred, the controls keep their current values, but the
                    ' layout has already been restored and the filter is flagged as loaded.
                    If DS.Tables.Count > 0 Then
                        With DS.Tables(0).Rows(0)
                            ' Each Checked change here fires the shared EditValueChanged handler
                            ' below, so FilterBookings runs several times during a load.
                            ckViewPreviousGuests.Checked = CBool(.Item("PreviousGuests"))
                            ckViewCurrentGuests.Checked = CBool(.Item("CurrentGuests"))
                            ckViewGuestsArrivingToday.Checked = CBool(.Item("ArrivingToday"))
                            ckViewGuestsArrivingWithinWeek.Checked = CBool(.Item("ArrivingWithinAWeek"))
                            ckViewFutureGuests.Checked = CBool(.Item("OtherFutureGuests"))

                            ckShowNativeBookings.Checked = CBool(.Item("ShowNativeBookings"))
                            ckShowAgentBookings.Checked = CBool(.Item("ShowAgentBookings"))
                            ckShowOutboundBookings.Checked = CBool(.Item("ShowOutBoundBookings"))

                            ckIncludeFinancials.Checked = CBool(.Item("IncludeFinancials"))
                            ckIncludeCancelled.Checked = CBool(.Item("IncludeCancelled"))

                            ' EditValue is set to an integer, matching what the save handler
                            ' stored through CInt.
                            radSearchOnDate.EditValue = CInt(.Item("DatesMode").ToString)

                            StartDate = CDate(.Item("StartDate"))
                            EndDate = CDate(.Item("EndDate"))

                            ' Only the date part is kept, so any time stored in the file is
                            ' dropped.
                            dteStartDate.EditValue = StartDate.Date
                            dteEndDate.EditValue = EndDate.Date
                            ' RefreshView runs once, after every control has been set from the
                            ' file.
                            RefreshView()
                        End With
                    End If

                Catch ex As Exception
                    General.MsgBoxDX("Error loading filters: " & ex.Message, "Oops!", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                    'set back to default filter
                    FilterLoaded = False
                    FilterTimer.Enabled = False
                    btnLoadFilters.ToolTip = ""
                    ckIncludeCancelled.Checked = False
                    LoadBookingsListLayout()
                End Try
            End If
        Else
            'set back to default filter
            FilterLoaded = False
            FilterTimer.Enabled = False
            btnLoadFilters.ToolTip = ""
            ckIncludeCancelled.Checked = False
            LoadBookingsListLayout()
        End If

    End Sub


    ''' <summary>
    ''' Each tick toggles the filter icon to make it flash. The Static flag keeps its value between
    ''' ticks.
    ''' </summary>
    Private Sub FilterTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterTimer.Tick

        Static FilterFlash As Boolean = False

        ' The timer does not stop itself. When no filter is loaded, each tick just keeps the icon
        ' hidden.
        If FilterLoaded Then    'check for load first (auto disable timer when not loaded)..
            If FilterFlash Then
                imgFilter.Visible = True
            Else
                imgFilter.Visible = False
            End If
            FilterFlash = Not FilterFlash
        Else
            imgFilter.Visible = False
        End If


    End Sub

    Private Sub btnResetFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetFilter.Click

        ' Only an explicit Yes proceeds; No and Cancel both leave the view untouched.
        If General.MsgBoxDX("This will reset the current view/filter back to default. Would you like to continue?", "Reset Filter", Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try

                ' This local named System shadows the System namespace inside this block.
                Dim System As String = General.ApplicationFolder & "MCBookingsListLayout.xml"
                Dim DataBase As String = General.ApplicationDataFolder & "MCBookingsListLayout.xml"

                ' The shipped default layout in the application folder overwrites the user's copy
                ' in the data folder. LoadBookingsListLayout then reads that copy.
                My.Computer.FileSystem.CopyFile(System, DataBase, True)

                ' FilterTimer is left running here. Its next tick sees FilterLoaded is False and
                ' hides the icon.
                FilterLoaded = False
                btnLoadFilters.ToolTip = ""
                LoadBookingsListLayout()
                RefreshView()

            Catch ex As Exception
                General.MsgBoxDX("Error resetting to default layout: " & ex.Message, "Oops!", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            End Try
        End If

    End Sub

#Region "Filter Controls"

    ''' <summary>
    ''' One handler serves all eight guest and booking-type checkboxes, and re-filters on every
    ''' change. The financials, cancelled and date controls are not wired to it.
    ''' </summary>
    Private Sub ckViewFutureGuests_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckViewFutureGuests.EditValueChanged, ckViewGuestsArrivingWithinWeek.EditValueChanged, ckViewGuestsArrivingToday.EditValueChanged, ckViewCurrentGuests.EditValueChanged, ckViewPreviousGuests.EditValueChanged, ckShowOutboundBookings.EditValueChanged, ckShowAgentBookings.EditValueChanged, ckShowNativeBookings.EditValueChanged
        FilterBookings()
    End Sub


#End Region

End Class
