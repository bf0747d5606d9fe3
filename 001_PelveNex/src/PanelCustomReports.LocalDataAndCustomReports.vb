' Downloads a set of report tables from the web service into one XML file on the PC, and lets the
' user open custom reports over that local copy in either the DevExpress report designer or a
' ribbon print preview. GetLocalDataCopy fetches fourteen datasets, copies the first table of each
' into a single DataSet and writes it with its schema to DataFile. CustomizeReport and ViewReport
' first check that this file exists, and offer to run GetLocalDataCopy when it does not.
' SetTableRelationships links the loaded tables by PropertyID, OwnerID and cleaner IDs so reports
' can move from parent rows to child rows. The constructor sets default date ranges and shows two
' report entries only to certain users.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Data.PivotGrid
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting

Partial Public Class PanelCustomReports
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Path of the local XML snapshot. CustomizeReport and ViewReport test whether it exists, and
    ''' each run of GetLocalDataCopy overwrites it.
    ''' </summary>
    Dim DataFile As String = General.ApplicationDataFolder & "CustomReport.xml"
    Dim BSQuoteAdditions As New BindingSource
    Protected dsE As New DataSet

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        dteGuestExportArrivalFrom.EditValue = DateAdd(DateInterval.Month, -1, Date.Now.Date)
        dteGuestExportArrivalTo.EditValue = Date.Now.Date

        CreateORFields()

        ' The OR range defaults to the whole current calendar year, from 1 January to 31 December.
        dteORDateFrom.EditValue = New Date(Date.Now.Year, 1, 1)
        dteORDateTo.EditValue = New Date(Date.Now.Year, 12, 31)
        LocationSelector1.pnlCheck.Visible = True

        ' The net-rate report entry is visible to admins or to either of two listed user IDs, and
        ' hidden for everyone else.
        If General.eUser.IsCylavioAdmin = True Or General.eUser.ID = 21258 Or General.eUser.ID = 23879 Then
            RepRalletraNetRateReport1.Visible = True
        Else
            RepRalletraNetRateReport1.Visible = False
        End If

        ' Same visibility rule for the agent report entry, with a longer list of user IDs.
        If General.eUser.IsCylavioAdmin = True Or General.eUser.ID = 21259 Or General.eUser.ID = 24143 Or General.eUser.ID = 24383 Or General.eUser.ID = 24493 Or General.eUser.ID = 24511 Or General.eUser.ID = 24550 Or General.eUser.ID = 24897 Then
            RepRalletraAgentOweRalletra1.Visible = True
        Else
            RepRalletraAgentOweRalletra1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Fetches each dataset in turn with the current credentials, setting the status text before
    ''' each call so the user can see which one is running. An exception from any fetch jumps to the
    ''' Catch before WriteXml runs, so a failed download leaves any existing local file untouched.
    ''' </summary>
    Public Sub GetLocalDataCopy()

        Dim rs As DialogResult

        rs = General.MsgBoxDX("This will copy your data from the Server to your PC. The report writer reads the data from your PC for faster performance. Depending on the amount of data you have, this might take from a few seconds to several minutes.  " & vbCrLf & vbCrLf & "Would you like to proceed?", "Copy data from server", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Only an explicit No cancels the download.
        If rs = Windows.Forms.DialogResult.No Then

            Exit Sub

        End If

        ' The wait form and wait cursor set here are undone on both the success path and the Catch
        ' path below, so any new exit from the Try must reset them too.
        General.ShowPleaseWait("Downloading Data ...")

        Me.Cursor = Cursors.WaitCursor

        Try

            General.Status("Reading Properties")
            ' ds holds Properties; the variable numbering does not follow the order in which
            ' tables are added to dsM below.
            Dim ds As DataSet = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.Properties)

            General.Status("Reading Owners")
            Dim ds1 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.Users)

            General.Status("Reading Bookings")
            Dim ds2 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.Bookings)

            General.Status("Reading Cleans")
            Dim ds3 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.Cleans)

            General.Status("Reading Contacts")
            Dim ds4 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.Contacts)

            General.Status("Reading Payments")
            Dim ds5 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.CreditCardPayments)

            General.Status("Reading Owner Accounts")
            Dim ds6 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.Escrow)

            General.Status("Reading Escrow Month Ends")
            Dim ds7 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.EscrowLastMonthEnd)

            General.Status("Reading Inventory")
            Dim ds8 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.Inventory)

            General.Status("Reading Invoices / Assets")
            Dim ds9 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.InvoicesAssetsAndWarranties)

            General.Status("Reading Property Comments")
            Dim ds10 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.PropertyComments)

            General.Status("Reading Work Orders")
            Dim ds11 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.WorksOrders)

            General.Status("Reading Property Details")
            Dim ds12 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.SecurePropertyDetails)

            General.Status("Reading Cleaners")
            Dim ds13 = General.VS.getCustomReportData(General.Username, General.Password, General.UserID, CylavioWS.BackupProcess.Cleaners)

            General.Status("Creating Local Database")
            ' Each table is copied because a DataTable can belong to only one DataSet, and adding
            ' ds2.Tables(0) itself would throw. Only the first table of each returned dataset is
            ' kept. The copies keep their table names, and SetTableRelationships looks tables up
            ' by name, so the order of these Add calls does not affect the relations.
            Dim dsM As New DataSet
            dsM.Tables.Add(ds2.Tables(0).Copy)
            dsM.Tables.Add(ds3.Tables(0).Copy)
            dsM.Tables.Add(ds4.Tables(0).Copy)
            dsM.Tables.Add(ds5.Tables(0).Copy)
            dsM.Tables.Add(ds6.Tables(0).Copy)
            dsM.Tables.Add(ds7.Tables(0).Copy)
            dsM.Tables.Add(ds8.Tables(0).Copy)
            dsM.Tables.Add(ds9.Tables(0).Copy)
            dsM.Tables.Add(ds.Tables(0).Copy)
            dsM.Tables.Add(ds10.Tables(0).Copy)
            dsM.Tables.Add(ds1.Tables(0).Copy)
            dsM.Tables.Add(ds11.Tables(0).Copy)
            dsM.Tables.Add(ds12.Tables(0).Copy)
            dsM.Tables.Add(ds13.Tables(0).Copy)

            ' WriteSchema stores the column types alongside the rows, so the file reads back with
            ' typed columns instead of plain strings.
            dsM.WriteXml(DataFile, XmlWriteMode.WriteSchema)

            ' Runs only after the file has been written successfully.
            GetLastDataUpdateDate()

            General.Status("Database updated")
            Me.Cursor = Cursors.Default
            General.HidePleaseWait()

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            General.HidePleaseWait()
            ' The message shows the exception text, and no file is written on this path.
            General.MsgBoxDX("Error reading data: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Adds up to eleven parent-child relations to the given DataSet and returns the same instance.
    ''' Each relation sits in its own Try, so a failure skips only that one relation and the rest
    ''' are still added. Failures include a missing table or column, mismatched column types, a
    ''' duplicate relation name, duplicate parent keys, or a child key with no matching parent. On a
    ''' second call with the same DataSet, every Add fails on its duplicate name, leaving the first
    ''' set in place.
    ''' </summary>
    Public Function SetTableRelationships(ByVal dsReport As DataSet) As DataSet

        Try ' 1 : M
            ' Relation names are what a report uses to reach child rows, e.g. Owners to Properties
            ' through the relation Properties, joined on OwnerID.
            Dim relation1 As New DataRelation("Properties", dsReport.Tables("Owners").Columns("OwnerID"), dsReport.Tables("Properties").Columns("OwnerID"))
            dsReport.Relations.Add(relation1)
        Catch ex As Exception
        End Try

        Try ' 1 : M
            Dim relation2 As New DataRelation("Bookings", dsReport.Tables("Properties").Columns("PropertyID"), dsReport.Tables("Bookings").Columns("PropertyID"))
            dsReport.Relations.Add(relation2)
        Catch ex As Exception
        End Try

        Try ' 1 : M
            Dim relation3 As New DataRelation("Cleans", dsReport.Tables("Properties").Columns("PropertyID"), dsReport.Tables("Cleans").Columns("PropertyID"))
            dsReport.Relations.Add(relation3)
        Catch ex As Exception
        End Try

        Try ' 1 : M
            Dim relation4 As New DataRelation("WorksOrders", dsReport.Tables("Properties").Columns("PropertyID"), dsReport.Tables("WorksOrders").Columns("PropertyID"))
            dsReport.Relations.Add(relation4)
        Catch ex As Exception
        End Try

        Try ' 1 : M
            Dim relation5 As New DataRelation("InvoicesAssetsAndWarranties", dsReport.Tables("Properties").Columns("PropertyID"), dsReport.Tables("InvoicesAssetsAndWarranties").Columns("PropertyID"))
            dsReport.Relations.Add(relation5)
        Catch ex As Exception
        End Try

        Try ' 1 : M
            Dim relation6 As New DataRelation("Escrow", dsReport.Tables("Properties").Columns("PropertyID"), dsReport.Tables("Escrow").Columns("PropertyID"))
            dsReport.Relations.Add(relation6)
        Catch ex As Exception
        End Try

        Try ' 1 : M
            Dim relation7 As New DataRelation("Inventory", dsReport.Tables("Properties").Columns("PropertyID"), dsReport.Tables("Inventory").Columns("PropertyID"))
            dsReport.Relations.Add(relation7)
        Catch ex As Exception
        End Try

        Try ' 1 : M
            ' The relation is named Comments, although its child table is PropertyComments.
            Dim relation8 As New DataRelation("Comments", dsReport.Tables("Properties").Columns("PropertyID"), dsReport.Tables("PropertyComments").Columns("PropertyID"))
            dsReport.Relations.Add(relation8)
        Catch ex As Exception
        End Try

        Try ' 1 : M
            Dim relation9 As New DataRelation("PropertyDetails", dsReport.Tables("Properties").Columns("PropertyID"), dsReport.Tables("PropertyDetails").Columns("PropertyID"))
            dsReport.Relations.Add(relation9)
        Catch ex As Exception
        End Try

        Try ' 1 : M
            Dim relation10 As New DataRelation("EscrowLastFinalizedMonth", dsReport.Tables("Properties").Columns("PropertyID"), dsReport.Tables("EscrowLastFinalizedMonth").Columns("PropertyID"))
            dsReport.Relations.Add(relation10)
        Catch ex As Exception
        End Try

        Try ' 1 : M
            ' Joins the cleaner's CleanerID to the clean's CleanerContactID, which is a
            ' differently named column.
            Dim relation11 As New DataRelation("GuestCleans", dsReport.Tables("Cleaners").Columns("CleanerID"), dsReport.Tables("Cleans").Columns("CleanerContactID"))
            dsReport.Relations.Add(relation11)
        Catch ex As Exception
        End Try

        ' The cursor is reset whatever number of relations succeeded.
        Me.Cursor = Cursors.Default

        Return dsReport

    End Function

    Private Sub btnCustomReport_Click(sender As Object, e As EventArgs) Handles btnCustomReport.Click

        CustomizeReport()

    End Sub

    ''' <summary>
    ''' Without the local file, a Yes downloads the data and then calls this method again. That
    ''' second call opens the designer if the file now exists, or asks again if the download failed;
    ''' a No simply returns. With the file present, the report returned by ViewOrCustomizeReport is
    ''' opened modally in a design form. The wait form is hidden by ReportDesigner_Shown once the
    ''' designer appears, or directly here when no report is returned.
    ''' </summary>
    Public Sub CustomizeReport()

        If File.Exists(DataFile) = False Then
            Dim rs As DialogResult = General.MsgBoxDX("You have not yet copied your data from the server to your PC. This is necessary before you can view or customize a report. You can copy data by clicking the 'Copy Data From Server' button." & vbCrLf & vbCrLf &
                            "Would you like to copy your data now?", "Unable to view report", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If rs = Windows.Forms.DialogResult.Yes Then
                GetLocalDataCopy()
                CustomizeReport()
            End If

            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        General.ShowPleaseWait("Loading ...")

        Dim selReport As CustomReport = ViewOrCustomizeReport()

        Dim designer2 As XRDesignForm = New XRDesignForm()

        ' The handler is attached before ShowDialog so the Shown event reaches it. It is removed
        ' and the form disposed after the dialog closes, including when no report was opened.
        AddHandler designer2.Shown, AddressOf ReportDesigner_Shown 'Form called when report designer form has loaded

        If Not selReport Is Nothing Then

            General.Status("Launching Report Writer")

            designer2.OpenReport(selReport)

            ' ShowDialog is modal, so the code below runs only after the user closes the designer.
            designer2.ShowDialog()

            General.Status("")

            Me.Cursor = Cursors.Default
            Try
                ' After the designer closes, the list is reloaded through GetUserReportFiles and
                ' the previously selected item is reselected by its text. Any error in this step
                ' is ignored.
                Dim ind As String = CStr(lstReports.SelectedItem)
                GetUserReportFiles()
                lstReports.SelectedItem = ind
            Catch ex As Exception

            End Try
        Else
            Me.Cursor = Cursors.Default
            General.HidePleaseWait()
        End If

        RemoveHandler designer2.Shown, AddressOf ReportDesigner_Shown
        designer2.Dispose()

    End Sub


    Public Sub ReportDesignerLoaded()

        General.HidePleaseWait()

    End Sub

    Private Sub ReportDesigner_Shown(ByVal sender As Object, ByVal e As EventArgs)
        ReportDesignerLoaded()
    End Sub

    ''' <summary>
    ''' Uses the same missing-file prompt and retry as CustomizeReport, then shows the selected
    ''' report in a modal ribbon preview. Only the cursor is changed here; no wait form is shown.
    ''' </summary>
    Public Sub ViewReport()

        If File.Exists(DataFile) = False Then
            Dim rs As DialogResult = General.MsgBoxDX("You have not yet copied your data from the server to your PC. This is necessary before you can view or customize a report. You can copy data by clicking the 'Copy Data From Server' button." & vbCrLf & vbCrLf &
                            "Would you like to copy your data now?", "Unable to view report", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If rs = Windows.Forms.DialogResult.Yes Then
                GetLocalDataCopy()
                ViewReport()
            End If

            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim selReport As CustomReport = ViewOrCustomizeReport()

        If Not selReport Is Nothing Then

            General.Status("Launching Report Viewer")

            ' The preview is modal, so the status text and cursor are reset only after the user
            ' closes it.
            XtraReportExtensions.ShowRibbonPreviewDialog(selReport)

            General.Status("")

        End If

        Me.Cursor = Cursors.Default

    End Sub


End Class
