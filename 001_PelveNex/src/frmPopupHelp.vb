''' <summary>
''' Shows a quick-start web page in an embedded browser and lets the user keep the window above
''' others. On load the page is chosen from eUser.MC and UserID. TopMost is then matched to the
''' checkbox, and the checkbox handler keeps it in step afterwards.
''' </summary>
Public Class frmPopupHelp

    Private Sub frmPopupHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sURL As String

        ' With MC set, user 11006 gets the demo page and every other user gets the mc page; users
        ' without MC get the owner page.
        If eUser.MC = True Then
            If UserID = 11006 Then
                sURL = "http://www.vendor.example/web/loginQuickStart/demo.aspx"
            Else
                sURL = "http://www.vendor.example/web/loginQuickStart/mc.aspx"
            End If
        Else
            sURL = "http://www.vendor.example/web/loginQuickStart/owner.aspx"
        End If

        webGetStarted.Navigate(sURL)

        If ckOnTop.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

    End Sub

    Private Sub ckOnTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckOnTop.CheckedChanged

        If ckOnTop.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
