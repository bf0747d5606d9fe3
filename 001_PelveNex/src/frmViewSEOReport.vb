''' <summary>
''' Shows one SEO report. The caller starts WB1 on the report's address, sets the title and shows
''' "Loading ..." before ShowDialog; the form takes the wait form down once it is on screen.
''' </summary>
Public Class frmViewSEOReport

    Private Sub frmViewSEOReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        General.HidePleaseWait()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
