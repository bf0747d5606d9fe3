' Displays booking confirmation HTML in a browser control for printing or page setup, and raises
' ConfirmSendEmail to the owner when the user picks email.
Imports DevExpress.XtraEditors


Public Class frmPreviewBookingConfirmation

    Public Event ConfirmSendEmail()

    ''' <summary>
    ''' Write-only; each set replaces the browser's current content.
    ''' </summary>
    Public WriteOnly Property HTML() As String
        Set(ByVal value As String)
            WebBrowser1.DocumentText = value
        End Set
    End Property

    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        ' Raised before Close, so handlers run while this form is still open.
        RaiseEvent ConfirmSendEmail()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        WebBrowser1.ShowPrintDialog()
    End Sub

    Private Sub btnPrintSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSettings.Click
        WebBrowser1.ShowPageSetupDialog()
    End Sub
End Class
