''' <summary>
''' Dialog that shows an agent's name and lets the user approve or decline it through
''' VS.MCApproveOrDeny. The caller sets MCName and MCUserID before showing it. Each button sends the
''' stored ID with the credentials, then closes.
''' </summary>
Public Class dlgApproveAgent

    ''' <summary>
    ''' Sent as the target ID; stays 0 if MCUserID is never set before a button is clicked.
    ''' </summary>
    Private intMCUserID As Integer

    Public WriteOnly Property MCName As String
        Set(value As String)
            Me.lblMCName.Text = value
        End Set
    End Property
    Public WriteOnly Property MCUserID As Integer
        Set(value As Integer)
            intMCUserID = value
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApprove.Click

        ' In demo mode the click does nothing and the dialog stays open.
        If DemoMode Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' The last argument -1 marks approval; decline passes 0.
        Dim strResponse As String = VS.MCApproveOrDeny(Username, Password, UserID, intMCUserID, -1)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDecline_Click(sender As System.Object, e As System.EventArgs) Handles btnDecline.Click
        If DemoMode Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' Unlike approve, no DialogResult is set here before closing.
        Dim strResponse As String = VS.MCApproveOrDeny(Username, Password, UserID, intMCUserID, 0)
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

    Private Sub dlgApproveAgent_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
