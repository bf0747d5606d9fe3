' Form with a browser control that loads a fixed web page when it opens.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar

Public Class frmConceptLabMessage

    Private Sub btnCancel_Click(sender As System.Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Continue closes the form just as Cancel does and sets no result.
    ''' </summary>
    Private Sub btnContinue_Click(sender As System.Object, e As EventArgs) Handles btnContinue.Click
        Me.Close()
    End Sub

    Private Sub frmConceptLabMessage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WB1.Navigate("http://www.vendor.example/web/conceptLab/index.aspx")
    End Sub
End Class
