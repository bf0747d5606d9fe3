' Loads the current user's access control list into a DataSet and binds its first table through
' BSAccessControl; the constructor only docks pnlMain, so GetUsers must be called to fill the
' control.
Partial Public Class panelAccessControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private dsAccessControl As New DataSet

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        pnlMain.Dock = DockStyle.Fill

    End Sub

    Public Sub GetUsers()
        Try
            Me.Cursor = Cursors.WaitCursor

            dsAccessControl = General.Cylavio.GetAccessControlList(General.Username, General.Password, General.UserID)

            ' Only Tables(0) is bound, so any further tables in the returned DataSet go unused.
            BSAccessControl.DataSource = dsAccessControl.Tables(0)

            BindControls()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Restores the cursor here too, because an exception skips the reset above.
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error Getting User Access List: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub
End Class
