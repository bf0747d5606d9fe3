' Loads one property's web display options from the General.VS service into a DataSet, binds the
' panel's editors to that data through BSWebPropertyDisplayOptions, and sends only edited rows
' back on save. GetWebPropertyDisplayOptions fetches the data and then calls
' BindWebPropertyDisplayOptions, which adds the control bindings just once per panel. The two
' CheckedChanged handlers enable or disable the controls that depend on each checkbox. Separately,
' the upload button takes a chosen PDF or DOC file and passes its bytes to the service as the
' property's booking form.
Imports System.IO
Imports DevExpress.XtraEditors

Public Class PanelPropertyDisplayOptions
    ''' <summary>
    ''' Shared by fetch and save. Each fetch replaces it, but the controls stay bound to the binding
    ''' source, which is repointed to the new table.
    ''' </summary>
    Dim dsWebPropertyDisplayOptions As New DataSet

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If General.eUser.SEOPackage Then
            ckAllowReviews.Enabled = True
        Else
            ckAllowReviews.Enabled = False
        End If
        If General.eUser.MC = False Then
            lblHTML.Visible = False
            HTMLRentalRateNotes.Visible = False
        End If

    End Sub


    Private Sub ckHP_ShowAvailability_CheckedChanged(sender As Object, e As EventArgs) Handles ckHP_ShowAvailability.CheckedChanged
        ' The calendar column and row spinners only matter when availability is shown, so they
        ' follow that checkbox.
        lblMonthColumns.Enabled = ckHP_ShowAvailability.Checked
        lblMonthRows.Enabled = ckHP_ShowAvailability.Checked
        spinHP_CalendarColumns.Enabled = ckHP_ShowAvailability.Checked
        spinHP_CalendarRows.Enabled = ckHP_ShowAvailability.Checked
    End Sub

    Private Sub ckHP_ShowRates_CheckedChanged(sender As Object, e As EventArgs) Handles ckHP_ShowRates.CheckedChanged
        lblHTML.Enabled = ckHP_ShowRates.Checked
        HTMLRentalRateNotes.Enabled = ckHP_ShowRates.Checked
    End Sub

    Public Sub GetWebPropertyDisplayOptions()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' If this call fails, the old dataset is kept and the binding source is not repointed.
            dsWebPropertyDisplayOptions = General.VS.GetPropertyWebDisplayOptions(General.Username, General.Password, General.PropertyID)
            BSWebPropertyDisplayOptions.DataSource = dsWebPropertyDisplayOptions.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting property web display options: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        ' Placed after the Try, so binding runs whether or not the fetch succeeded.
        BindWebPropertyDisplayOptions()
    End Sub

    Public Sub SaveWebPropertyDisplayOptions()
        Dim rc As String

        Try
            ' Commits the edit still pending in the focused control to its row, so HasChanges sees
            ' it.
            BSWebPropertyDisplayOptions.EndEdit()
            If dsWebPropertyDisplayOptions.HasChanges() Then
                Me.Cursor = Cursors.WaitCursor
                ' Only the changed rows are sent. An empty return string means success, and
                ' AcceptChanges then clears the change flags so the next save does not resend
                ' them. On any other reply the changes stay pending and go out again on the next
                ' save.
                rc = General.VS.SavePropertyWebDisplayOptionsDS(General.Username, General.Password, General.PropertyID, dsWebPropertyDisplayOptions.GetChanges())
                If rc = "" Then
                    dsWebPropertyDisplayOptions.AcceptChanges()
                Else
                    General.MsgBoxDX("SaveWebPropertyDisplayOptions: " & rc, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("SaveWebPropertyDisplayOptions: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub BindWebPropertyDisplayOptions()
        ' A Static local keeps its value between calls on this instance. Adding a second binding
        ' to the same control property would throw, so repeat calls must skip this block.
        Static bWebPropertyDisplayOptionsBound As Boolean = False
        If bWebPropertyDisplayOptionsBound = False Then
            ckHP_ShowAvailability.DataBindings.Add("EditValue", BSWebPropertyDisplayOptions, "HP_ShowAvailability")
            spinHP_CalendarRows.DataBindings.Add("EditValue", BSWebPropertyDisplayOptions, "HP_CalendarRows")
            spinHP_CalendarColumns.DataBindings.Add("EditValue", BSWebPropertyDisplayOptions, "HP_CalendarColumns")
            ckHP_ShowRates.DataBindings.Add("EditValue", BSWebPropertyDisplayOptions, "HP_ShowRates")
            ' The HTML editor is bound through its inner HtmlEditor's BodyHTML, not through
            ' EditValue.
            HTMLRentalRateNotes.HtmlEditor.DataBindings.Add("BodyHTML", BSWebPropertyDisplayOptions, "HP_RatesNotes")
            ckHP_ShowQuoter.DataBindings.Add("EditValue", BSWebPropertyDisplayOptions, "HP_ShowQuoter")
            ckHP_ShowLocation.DataBindings.Add("EditValue", BSWebPropertyDisplayOptions, "HP_ShowLocation")
            ckHP_BookingForm.DataBindings.Add("EditValue", BSWebPropertyDisplayOptions, "HP_BookingForm")
            ckAllowReviews.DataBindings.Add("EditValue", BSWebPropertyDisplayOptions, "AllowReviews")
            bWebPropertyDisplayOptionsBound = True
        End If
    End Sub


    Private Sub btnUploadBookingForm_Click(sender As Object, e As EventArgs) Handles btnUploadBookingForm.Click
        Dim Answer As DialogResult
        Dim FN As String

        File1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Answer = File1.ShowDialog
        If Answer = Windows.Forms.DialogResult.OK Then
            ' In demo mode the dialog still opens, but nothing is uploaded and no message is
            ' shown.
            If General.DemoMode Then
                Exit Sub
            End If
            FN = File1.FileName.ToLower
            ' Matches the extension anywhere in the lowercased path, and ".pdf" wins when both
            ' appear; "C:\forms\Rules.PDF" gives the remote name "bookingform.pdf".
            If FN.Contains(".pdf") Or FN.Contains(".doc") Then
                Dim ext As String
                If FN.Contains(".pdf") Then
                    ext = ".pdf"
                Else
                    ext = ".doc"
                End If
                ' The remote name is fixed, so each upload of the same type uses the same name.
                Dim RemoteFileName As String = "bookingform" & ext
                Try
                    General.Status("Uploading booking form")
                    Me.Cursor = Cursors.WaitCursor
                    Call UploadBookingForm(FN, RemoteFileName)
                    Me.Cursor = Cursors.Default
                    General.Status("Booking form uploaded")
                    XtraMessageBox.Show("Booking form uploaded", "Upload Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    General.Status("Error uploading booking form")
                    XtraMessageBox.Show("Error uploading booking form: " & vbNewLine & vbNewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            Else
                Me.Cursor = Cursors.Default
                XtraMessageBox.Show("You can only upload files with a DOC extension or a PDF extension.", "Invalid File Type", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Public Function UploadBookingForm(ByVal LocalFileName As String, ByVal RemoteFileName As String) As String
        Try
            Dim FS As System.IO.FileStream
            Dim BR As BinaryReader
            Dim data() As Byte
            Dim F As System.IO.FileInfo
            Dim fileLen As Long
            Dim fileLenMb As Double
            Dim CreatorUserId As Integer = General.OwnerUserID
            Dim AttachedToTypeID As Integer = 6 ' file attached to a property
            Dim AttachedToID As Integer = General.PropertyID ' property id

            F = New System.IO.FileInfo(LocalFileName)
            fileLen = F.Length
            ' Megabytes here are decimal: 2,500,000 bytes gives 2.5 and is uploaded, while
            ' 3,000,000 bytes gives 3.0, fails the check, and throws.
            fileLenMb = Convert.ToDouble(F.Length / 1000000) ' size in Mb
            ' store file in database
            If fileLenMb < 3 Then
                ' read file into byte array
                FS = New System.IO.FileStream(LocalFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                BR = New BinaryReader(FS)
                ' The whole file is read into memory. The size check above keeps the length well
                ' within Int32.
                data = BR.ReadBytes(Convert.ToInt32(fileLen))
                BR.Close()
                ' pass byte array to web service to put in database
                General.VS.UploadFile(data, RemoteFileName, AttachedToID, General.Username, General.Password, AttachedToTypeID, CreatorUserId, False, 0, 0, "")
                FS.Close()
                FS.Dispose()
            Else
                Throw New Exception("File larger than 4Mb limit")
            End If
            ' The caller ignores this value; failure is signalled only by an exception.
            Return ""
        Catch ex As Exception
            ' Every error is rethrown with an "Error: " prefix, and the button handler's catch
            ' shows it to the user.
            Throw New Exception("Error: " & ex.Message)
        End Try
    End Function

End Class
