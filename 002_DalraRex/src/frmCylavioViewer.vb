' An offline viewer form that reads a backup XML file from the user's application data folder into
' one DataSet and binds its tables to binding sources. The grids and the scheduler draw from those
' binding sources. Text boxes and radio groups change the binding sources' Filter strings or the
' scheduler's view settings, and the print buttons open grid print previews. The handlers act on
' the binding sources that Load wires up. EscapeLikeValue is shared by both text filters.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing

Partial Public Class frmCylavioViewer

	#Region "Fields"
	''' <summary>
	''' The backup file name is appended straight onto this folder path, so the path keeps its
	''' trailing separator.
	''' </summary>
	Public ApplicationDataFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Cylavio/"
	''' <summary>
	''' Load fills this DataSet, and each binding source points at one of its tables by name.
	''' </summary>
	Public dsXML As New DataSet
	Dim dsAppointments As New DataSet
	Dim dsProperties As New DataSet
	#End Region

	Private Sub frmCylavioViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		' Load Backup XML Data
		If Not IO.File.Exists(ApplicationDataFolder & "Backup.xml") Then
			XtraMessageBox.Show("Before you can view data offline you must perform a backup from Cylavio Property Manager.", "No Backup Found", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Application.Exit()
			Return
		End If
		' The cursor is reset in both the success and the error path, so a bad file never leaves
		' the wait cursor showing.
		Try
			Cursor = Cursors.WaitCursor

			' Open XMl file
			dsXML.ReadXml(ApplicationDataFolder & "Backup.xml")

			' Set up binding sources
			BSUsers.DataSource = dsXML.Tables("Users")
			BSProperties.DataSource = dsXML.Tables("Properties")
			BSContacts.DataSource = dsXML.Tables("Contacts")
			BSBookings.DataSource = dsXML.Tables("Bookings")
			BSCleans.DataSource = dsXML.Tables("Cleans")
			BSWorksOrders.DataSource = dsXML.Tables("WorksOrders")
			BSAppointments.DataSource = dsXML.Tables("Schedule")
			' The Properties table feeds two binding sources, and only this one is sorted by name.
			BSResources.DataSource = dsXML.Tables("Properties")
			BSResources.Sort = "MCPropertyName"

			' Show range of data in schedule
			SC1.Start = DateTime.Now

			Cursor = Cursors.Default
		Catch ex As Exception
			Cursor = Cursors.Default
			XtraMessageBox.Show("The backup data could not be loaded." & Environment.NewLine & ex.Message, "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try

	End Sub

	Private Sub RibbonControl_ApplicationButtonDoubleClick(sender As Object, e As EventArgs) Handles RibbonControl.ApplicationButtonDoubleClick
		Close()
	End Sub

	Private Sub radShowBookings_Click(sender As Object, e As EventArgs) Handles radShowBookings.SelectedIndexChanged

		Select Case radShowBookings.EditValue
			Case 0 ' Show all bookings 
				BSBookings.Filter = ""
			' The formatted date is quoted so the filter expression reads it as a date literal.
			' The test is inclusive at both ends, so a booking that starts or ends today still
			' counts as current.
			Case 1  ' Show current guests 
				Dim compareDate As String = Format(DateTime.Now.Date, "dd MMM yyyy")
				BSBookings.Filter = "'" & comparedate & "'>=DateFrom and '" & comparedate & "'<=DateTo"
		End Select

	End Sub

	Private Sub txtFilter_EditValueChanged(sender As Object, e As EventArgs) Handles txtFilter.EditValueChanged
		' An empty box clears the filter, so every contact shows again.
		If txtFilter.Text.Length > 0 Then
			' Each of the four columns gets a contains match, and a row matches if any one of them
			' does.
			BSContacts.Filter = "firstname like '%" & EscapeLikeValue(txtFilter.Text) & "%' or lastname like '%" & EscapeLikeValue(txtFilter.Text) & "%' or CompanyName like '%" & EscapeLikeValue(txtFilter.Text) & "%' or FileAs like '%" & EscapeLikeValue(txtFilter.Text) & "%'"
		Else
			BSContacts.Filter = ""
		End If
	End Sub

	Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
		GridProperties.ShowPrintPreview()
	End Sub

	Private Sub btnPrintBookings_Click(sender As Object, e As EventArgs) Handles btnPrintBookings.Click
		GridBookings.ShowPrintPreview()
	End Sub

	Private Sub btnPrintCleans_Click(sender As Object, e As EventArgs) Handles btnPrintCleans.Click
		GridCleans.ShowPrintPreview()
	End Sub

	Private Sub btnPrintWorksOrders_Click(sender As Object, e As EventArgs) Handles btnPrintWorksOrders.Click
		GridWOs.ShowPrintPreview()
	End Sub

	Private Sub btnPrintContacts_Click(sender As Object, e As EventArgs) Handles btnPrintContacts.Click
		GridMCContacts.ShowPrintPreview()
	End Sub

	Private Sub btnPrintOwners_Click(sender As Object, e As EventArgs) Handles btnPrintOwners.Click
		GridOwners.ShowPrintPreview()
	End Sub

	Private Sub txtFilterOwners_EditValueChanged(sender As Object, e As EventArgs) Handles txtFilterOwners.EditValueChanged
		If txtFilterOwners.Text.Length > 0 Then
			' Owners are matched on the full name column only.
			BSUsers.Filter = "fullname like '%" & EscapeLikeValue(txtFilterOwners.Text) & "%'"
		Else
			BSUsers.Filter = ""
		End If
	End Sub

	''' <summary>
	''' Turns typed text into a literal for a LIKE filter. Wildcard and bracket characters are
	''' wrapped in brackets, and quotes are doubled. For example, "50%" becomes "50[%]" and
	''' "O'Brien" becomes "O''Brien". Nothing gives an empty string.
	''' </summary>
	Private Function EscapeLikeValue(value As String) As String
		If value Is Nothing Then Return ""
		Dim sb As New System.Text.StringBuilder
		For Each ch As Char In value
			Select Case ch
				Case "["c, "]"c, "*"c, "%"c
					sb.Append("[").Append(ch).Append("]")
				Case "'"c
					sb.Append("''")
				Case Else
					sb.Append(ch)
			End Select
		Next
		Return sb.ToString()
	End Function

	Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged


		' EditValue is compared with the item names, so a value outside these four leaves the
		' current view unchanged.
		Select Case RadioGroup1.EditValue
			Case "Timeline"
				sc1.ActiveViewType = SchedulerViewType.Timeline
			Case "Month"
				sc1.ActiveViewType = SchedulerViewType.Month
			Case "Week"
				sc1.ActiveViewType = SchedulerViewType.Week
			Case "Day"
				sc1.ActiveViewType = SchedulerViewType.Day
		End Select

	End Sub

	Private Sub TrackerRescourcesPerPage_EditValueChanged(sender As Object, e As EventArgs) Handles TrackerRescourcesPerPage.EditValueChanged

		' The tracker value is turned into text once, so the scheduler setting and the label show
		' the same number.
		Dim perPage As String = CStr(TrackerRescourcesPerPage.Value)
		' Update scheduler
		Me.sc1.Views.TimelineView.ResourcesPerPage = CInt(perPage)
		Me.lblPropertiesPerPage.Text = "Properties per Page: " & perPage

	End Sub

	Private Sub GridOwners_Click(sender As Object, e As EventArgs) Handles GridOwners.Click

	End Sub


End Class
