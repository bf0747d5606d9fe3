''' <summary>
''' Collects and submits a new works order for the current property. On load, both dates are set to
''' today and the end date's minimum is tied to the start date; the visible-to-owner checkbox gets
''' its visibility and default from OwnerMode and eUser.MC. OwnerMode must therefore be set before
''' the form is shown. Clicking Add checks the subject and sends the order through VS.AddWorksOrder.
''' It stores the returned ID in NewRowID and sets DialogResult to OK only when that ID is positive,
''' so callers should read NewRowID after an OK result.
''' </summary>
Public Class frmAddWorksOrder

    Public OwnerMode As Boolean
    Private _NewRowID As Integer = 0


    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAddWorksOrder_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        dteTo.EditValue = Date.Now.Date
        dteFrom.EditValue = Date.Now.Date

        dteTo.Properties.MinValue = dteFrom.EditValue ' this to stop ending before start of works order item

        'by default the WO will be private to the owner

        If OwnerMode = True Then
            ckWOVisibleToOwner.Visible = False
            ckWOVisibleToOwner.Checked = True
        Else
            ckWOVisibleToOwner.Visible = True
            ckWOVisibleToOwner.Checked = False
        End If

        ' This block runs after the OwnerMode block, so it decides the checkbox's final state. MC
        ' users always see it, and it starts checked only in OwnerMode. Other users never see it,
        ' and it is forced checked.
        If (eUser.MC = True) Then
            If OwnerMode = True Then
                ckWOVisibleToOwner.Visible = True
                ckWOVisibleToOwner.Checked = True
            Else
                ckWOVisibleToOwner.Visible = True
                ckWOVisibleToOwner.Checked = False
            End If

            lblToptext.Text = "Use this form to add a new works order. By default this will not be visible to the owner, but you can change this in the works order list after you have added this."
        Else
            'this is basic to management.. they see everything so we have no choose for them
            ckWOVisibleToOwner.Visible = False
            ckWOVisibleToOwner.Checked = True
            lblToptext.Text = "Use this form to request your Management Company to perform a task by a specified date"
        End If

        Dim str As String = frmCylavio.PL.Text
        Me.Text = "Add Works Order - Property: " & str
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click


        ' In DemoMode the click returns at once, leaving DialogResult unset so the form stays
        ' open.
        If DemoMode = True Then Exit Sub
        If AddWorksOrder() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else

            General.MsgBoxDX("Error Adding Works Order", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    Public Function AddWorksOrder() As Boolean
        Dim mStartDate As Date = ConvertDateKindToUnspecified(dteFrom.EditValue)
        Dim mEndDate As Date = ConvertDateKindToUnspecified(dteTo.EditValue)
        Dim mSubject As String = txtSubject.Text
        Dim mBody As String = ""
        Dim mMCBody As String = ""

        ' The comment text fills only one body field, chosen by user type; the other is sent as an
        ' empty string.
        If eUser.MC = True Then
            mMCBody = txtComments.Text
        Else
            mBody = txtComments.Text
        End If

        If mSubject.Length = 0 Then
            General.MsgBoxDX("Please enter a subject", "Can not add task", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If

        Dim VisibleToOwner As Integer = 0
        If (ckWOVisibleToOwner.Checked = True) Then
            ' Checked is sent as -1 and unchecked as 0, matching the Integer value of a VB True.
            VisibleToOwner = -1
        End If

        Try
            Cursor = Cursors.WaitCursor

            Dim NewID As Integer = VS.AddWorksOrder(Username, Password, UserID, eUser.AccessControl.UserID, PropertyID, mSubject, mStartDate, mEndDate, mBody, mMCBody, -1, VisibleToOwner)
            Cursor = Cursors.Default

            ' A zero or negative ID counts as failure, and NewRowID is reset to 0 so it never
            ' holds an ID from an earlier attempt.
            If NewID > 0 Then
                NewRowID = NewID
                Return True
            Else
                NewRowID = 0
                Return False
            End If

        Catch ex As Exception
            ' With no Finally block, the cursor has to be restored separately on the success path
            ' and here.
            Cursor = Cursors.Default
            General.MsgBoxDX("Error adding Works Order: " & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return False
        End Try

    End Function

    Private Sub dteFrom_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dteFrom.EditValueChanged
        ' Moving the start date moves the end date's minimum with it, so a start of the 10th
        ' blocks picking an end before the 10th.
        dteTo.Properties.MinValue = dteFrom.EditValue ' this to stop ending before start of works order item
    End Sub

    Public Property NewRowID() As Integer
        Get
            Return _NewRowID
        End Get
        Set(value As Integer)
            _NewRowID = value
        End Set
    End Property
End Class
