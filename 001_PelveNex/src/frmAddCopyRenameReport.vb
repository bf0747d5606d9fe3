' Adds, copies or renames a .repx report layout file in the folder of a given report. The caller
' first sets SetFormType with a report's full path, which stores the path, folder and title and
' relabels the form for the chosen mode. btnOK_Click then checks the new name, refuses a name
' whose file already exists in that folder, and creates, copies or moves the file. On success it
' fills ResultingReportTitle and closes with DialogResult OK; on a validation or file error it
' shows a message and stays open. Key presses in both name boxes go through BlockKeys so
' characters not allowed in file names are discarded.
Imports System.IO
Imports DevExpress.XtraReports.UI

Public Class frmAddCopyRenameReport

#Region "Form Properties"

    ''' <summary>
    ''' The mode picked by the caller; Add uses only the top name box, while Copy and Rename use the
    ''' bottom box for the new name.
    ''' </summary>
    Public Enum FormTypes
        Add = 1
        Rename = 2
        Copy = 3
    End Enum

    Private FormType As FormTypes
    Private ReportName As String
    Private ReportPath As String
    Private ReportTitle As String

#End Region

    ''' <summary>
    ''' This must be set before the form is shown, because btnOK_Click depends on FormType,
    ''' ReportName and ReportPath from this setter. The getter ignores its Report argument. For
    ''' example, "C:\Reports\Sales.repx" gives ReportPath "C:\Reports/" and ReportTitle "Sales". In
    ''' Add mode only the folder part of Report is used later.
    ''' </summary>
    Public Property SetFormType(ByVal Report As String) As FormTypes
        Get
            Return FormType
        End Get
        Set(ByVal value As FormTypes)
            FormType = value
            ReportName = Report 'This is the full path and name
            ' GetDirectoryName returns the folder without a trailing separator, so one is appended
            ' before new file names are joined on.
            ReportPath = Path.GetDirectoryName(ReportName) & "/"    'Get the path to the report
            ReportTitle = Path.GetFileNameWithoutExtension(ReportName)  'Get the name of the report WITHOUT the extension and path

            'Set up the form based on what form type has been sent in
            Select Case FormType
                Case FormTypes.Add
                    Me.Text = "Add New Report"
                    Me.pnlBottomPanel.Visible = False
                    Me.lblTopPanelLabel.Text = "Enter name of new report"
                    Me.btnOK.Text = "Add"
                    Me.txtTopPanelReportName.Text = ""

                Case FormTypes.Copy
                    Me.Text = "Copy Report"
                    ' The existing name is shown read-only, and the bottom box is prefilled with
                    ' the same title, so pressing OK unchanged hits the already-exists check.
                    Me.txtTopPanelReportName.Enabled = False
                    Me.lblTopPanelLabel.Text = "Existing Report Name"
                    Me.lblBottomPanelLabel.Text = "Name of report to copy to"
                    Me.btnOK.Text = "Copy"
                    Me.txtTopPanelReportName.Text = ReportTitle
                    Me.txtBottomPanelReportName.Text = ReportTitle

                Case FormTypes.Rename
                    Me.Text = "Rename Report"
                    Me.txtTopPanelReportName.Enabled = False
                    Me.lblTopPanelLabel.Text = "Existing Report Name"
                    Me.lblBottomPanelLabel.Text = "Rename report to"
                    Me.btnOK.Text = "Rename"
                    Me.txtTopPanelReportName.Text = ReportTitle
                    Me.txtBottomPanelReportName.Text = ReportTitle

            End Select

        End Set
    End Property


    ''' <summary>
    ''' Set only on success, as the trimmed name without folder or extension; callers should read it
    ''' only after DialogResult OK.
    ''' </summary>
    Public ResultingReportTitle As String

    Private Sub frmAddCopyRenameReport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImageLayout = ImageLayout.None

    End Sub

    ''' <summary>
    ''' Keeps the caption label in step with the form text, which SetFormType changes for each mode.
    ''' </summary>
    Private Sub frmAddCopyRenameReport_TextChanged(sender As Object, e As System.EventArgs) Handles Me.TextChanged
        Me.lblTitle.Text = Me.Text
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' Records the step reached, so the error message says where creating the report failed.
        Dim phase = "Start"

        Select Case FormType
            Case FormTypes.Add
                Dim fullpath As String = (ReportPath & txtTopPanelReportName.Text.Trim & ".repx").Trim

                ' The check runs on trimmed text, so a name of only spaces counts as empty.
                If txtTopPanelReportName.Text.Trim = "" Then
                    MsgBoxDX("You must enter the name of the report to create", "Enter name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf System.IO.File.Exists(fullpath) Then
                    MsgBoxDX("A report of this name already exists. Please choose a different name.", "Can not create report", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    'Can create the report but first need to create it!

                    'First copy in the default report RepX
                    Try
                        Me.Cursor = Cursors.WaitCursor
                        phase = "create blank report"

                        Dim temprep As New CustomReport
                        phase = "set datamember"

                        ' The blank report is saved with DataMember "Properties" already set in
                        ' its layout.
                        temprep.DataMember = "Properties"
                        phase = "Savelayout"

                        ' This is the same path as fullpath, built from the trimmed name.
                        temprep.SaveLayout(ReportPath & txtTopPanelReportName.Text.Trim & ".repx")

                        Me.Cursor = Cursors.Default
                    Catch ex As Exception
                        ' The cursor is reset on the error path as well, since Exit Sub skips the
                        ' reset inside the Try.
                        Me.Cursor = Cursors.Default
                        MsgBoxDX("Error creating new report: " & ex.Message & vbNewLine & "Phase = " & phase, "Can not create report", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End Try
                    ' This holds the trimmed text, matching the file name that was saved.
                    ResultingReportTitle = txtTopPanelReportName.Text.Trim
                End If
            Case FormTypes.Copy
                Dim fullpath As String = (ReportPath & txtBottomPanelReportName.Text.Trim & ".repx").Trim

                If txtBottomPanelReportName.Text.Trim = "" Then
                    MsgBoxDX("You must enter the name of the report to copy this report to.", "Enter name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf System.IO.File.Exists(fullpath) Then
                    MsgBoxDX("A report of this name already exists. Please choose a different name.", "Can not copy report", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    'Can create the report but first need to create it!
                    Try
                        ' File.Copy without the overwrite flag throws if the destination appeared
                        ' after the check, and that lands in the Catch below.
                        File.Copy(ReportName, fullpath)
                    Catch ex As Exception
                        MsgBoxDX("Could not copy report: " & ex.Message, "Error copying report", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End Try
                    ResultingReportTitle = txtBottomPanelReportName.Text.Trim
                End If

            Case FormTypes.Rename
                Dim fullpath As String = (ReportPath & txtBottomPanelReportName.Text.Trim & ".repx").Trim

                If txtBottomPanelReportName.Text.Trim = "" Then
                    MsgBoxDX("You must enter the name of the report to rename to.", "Enter name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf System.IO.File.Exists(fullpath) Then
                    MsgBoxDX("A report of this name already exists. Please choose a different name.", "Can not rename report", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    'Can create the report but first need to create it!
                    Try
                        ' The original file no longer exists under its old name after this move.
                        File.Move(ReportName, fullpath)
                    Catch ex As Exception
                        MsgBoxDX("Could not rename report: " & ex.Message, "Error renaming report", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End Try
                    ResultingReportTitle = txtBottomPanelReportName.Text.Trim
                End If


        End Select

        ' Reached only when the chosen case finished without an Exit Sub.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txtTopPanelReportName_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtTopPanelReportName.KeyPress
        ' Setting Handled to True stops the character from reaching the text box.
        e.Handled = BlockKeys(e.KeyChar)
    End Sub

    Private Sub txtBottomPanelReportName_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtBottomPanelReportName.KeyPress
        e.Handled = BlockKeys(e.KeyChar)
    End Sub


    ''' <summary>
    ''' Returns True only for characters in the platform's invalid file-name list; every other key
    ''' falls through to Blocked, which is never assigned and so returns False. For example '?' is
    ''' blocked and 'a' passes.
    ''' </summary>
    Public Function BlockKeys(ByVal ch As Char) As Boolean
        ' If Backspace was pressed, don't block the key. 
        Dim Blocked As Boolean
        ' get a list of known invalid filename chars
        Dim strInvalidChars As String = New String(System.IO.Path.GetInvalidFileNameChars)


        ' Backspace (code 8) is a control character and appears in the invalid list, so without
        ' this early return it would be blocked and the user could not delete text.
        If Asc(ch) = 8 Then Return False

        'Is current key one of the invalid chars?
        If strInvalidChars.Contains(CStr(ch)) Then
            Return True
        End If

        Return Blocked
    End Function
End Class
