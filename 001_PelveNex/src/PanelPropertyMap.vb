''' <summary>
''' Loads the current user's map URL into the web browser, showing a wait notice that is hidden once
''' the page finishes loading.
''' </summary>
Public Class PanelPropertyMap
    Public Sub LoadMap()

        General.ShowPleaseWait("Loading Map")
        WB.Navigate(General.eUser.MapURL)
    End Sub

    Private Sub WB_DocumentCompleted(sender As Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WB.DocumentCompleted
        General.HidePleaseWait()
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        LoadMap()
    End Sub

    Private Sub WB_Resize(sender As Object, e As System.EventArgs) Handles WB.Resize
        ' Keeps the refresh button on the browser's bottom edge as it resizes.
        btnRefresh.Top = Me.WB.Height - btnRefresh.Height
    End Sub
End Class
