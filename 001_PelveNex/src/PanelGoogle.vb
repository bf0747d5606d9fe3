''' <summary>
''' Fetches the user's Google login details from a shared service object and sets up an embedded
''' browser to match. With no login configured, the browser shows an information page along with a
''' message. Otherwise it navigates to the Google Analytics sign-in page with a please-wait panel
''' shown. The DocumentCompleted handler waits for that sign-in page to finish loading, then calls
''' GoogleLogin and hides the panel. Browser progress events drive the progress bar, and the back,
''' forward and print buttons pass straight through to the browser.
''' </summary>
Public Class PanelGoogle
    ''' <summary>
    ''' Filled by LoadGoogle; only its User member is read in this class.
    ''' </summary>
    Dim GoogleLoginDetails As CylavioS.strucGoogle

    Sub LoadGoogle()
        webGoogle.Dock = DockStyle.Fill
        Me.Cursor = Cursors.WaitCursor
        GoogleLoginDetails = General.Cylavio.GetGoogleDetails(General.Username, General.Password, General.UserID)
        Me.Cursor = Cursors.Default
        ' An empty User means no login is set up, so the method returns before the sign-in page is
        ' requested and DocumentCompleted never sees its URL.
        If GoogleLoginDetails.User = "" Then
            webGoogle.Navigate("http://www.vendor.example/web/analytics/information.aspx")
            MsgBoxDX("You have not been set up to use website analytics. Please contact Cylavio to arrange a login.", "Website Analytics", MessageBoxButtons.OK, MessageBoxIcon.Information)
            webGoogle.Visible = True
            pnlPleaseWait.Visible = False
            Exit Sub
        End If
        Dim x As Boolean = False

        If x = False Then
            webGoogle.Visible = True
            ' The panel stays up until DocumentCompleted matches the sign-in URL.
            pnlPleaseWait.Visible = True
            webGoogle.Navigate("https://accounts.google.com/ServiceLogin?service=analytics&hl=en-GB&continue=https%3A%2F%2Fwww.google.com%2Fanalytics%2Fsettings%2F%3F%26et%3Dreset%26hl%3Den-GB")
        End If

        x = True
    End Sub

    Private Sub webGoogle_DocumentCompleted(ByVal sender As Object, ByVal e As Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles webGoogle.DocumentCompleted
        ' Exact match on the whole absolute URI, so a redirect or any change to the query string
        ' skips this block and leaves the please-wait panel visible.
        If e.Url.AbsoluteUri = "https://accounts.google.com/ServiceLogin?service=analytics&hl=en-GB&continue=https%3A%2F%2Fwww.google.com%2Fanalytics%2Fsettings%2F%3F%26et%3Dreset%26hl%3Den-GB" Then
            GoogleLogin()
            webGoogle.Visible = True
            pnlPleaseWait.Visible = False
        End If
    End Sub

    Sub GoogleLogin()
    End Sub

    Private Sub webGoogle_ProgressChanged(ByVal sender As Object, ByVal e As Windows.Forms.WebBrowserProgressChangedEventArgs) Handles webGoogle.ProgressChanged
        ' Maximum is set first so the current progress is applied against the latest range.
        Me.pb1.Properties.Maximum = e.MaximumProgress
        Me.pb1.EditValue = e.CurrentProgress
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        webGoogle.GoBack()
    End Sub

    Private Sub btnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.Click
        webGoogle.GoForward()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        webGoogle.ShowPrintDialog()
    End Sub
End Class
