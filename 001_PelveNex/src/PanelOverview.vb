' Fills a status panel from the shared General state. GetOverviewDetails writes the version, user
' and property labels, picks a licence summary from the logged-on user's version type, then calls
' UpdateURLs. UpdateURLs can also run on its own to refresh the three link text boxes and the
' selected-property label. The link and clipboard handlers read only those text boxes, so they
' open or copy whatever UpdateURLs last wrote.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Public Class PanelOverview

    Public Sub GetOverviewDetails()

        ' The Decimal literal becomes text through string concatenation, so its decimal separator
        ' follows the current culture.
        lblVersion.Text = "Property Manager Version: " & 2014.018D
        lblUserName.Text = General.Username
        lblUserID.Text = CStr(General.UserID)
        ' A PropertyID of zero or less means no property is selected, and the label shows a dash.
        If General.PropertyID > 0 Then
            lblSelectedPropertyID.Text = CStr(General.PropertyID)
        Else
            lblSelectedPropertyID.Text = "-"
        End If

        Dim sVersionDetails As String = ""

        If General.LoggedOn Then

            ' There is no Case Else, so any version value other than these three leaves the
            ' summary empty.
            Select Case General.eUser.VersionDetails.CylavioVersion
                Case CylavioS.enumCylavioVersion.FullMC
                    sVersionDetails &= "You have the Enterprise version of Property Manager, for Management Companies." & vbCrLf & vbCrLf
                    sVersionDetails &= "Your current license expires " & Format(General.eUser.VersionDetails.MCVersionExpiryDate, "dd MMM yyyy") & vbCrLf & vbCrLf
                    sVersionDetails &= "You and your owners can add an unlimited number of properties."
                Case CylavioS.enumCylavioVersion.SelfManaged
                    sVersionDetails &= "You have the Enterprise version of Property Manager, for Self managed owners." & vbCrLf & vbCrLf
                    sVersionDetails &= "Your current license expires " & Format(General.eUser.VersionDetails.MCVersionExpiryDate, "dd MMM yyyy") & vbCrLf & vbCrLf
                    ' MaxProperties is appended unchanged, so a value of 5 gives "You are licensed
                    ' for up to 5 properties".
                    sVersionDetails &= "You are licensed for up to " & General.eUser.VersionDetails.MaxProperties & " properties"
                Case CylavioS.enumCylavioVersion.Managed
                    sVersionDetails &= "You are managed by a management company that has purchased Cylavio Property Manager Enterprise version. You are licensed to add an unlimited number of properties." & vbCrLf & vbCrLf
            End Select

        Else

            sVersionDetails = "You are not logged on. Once you have logged on this will show the version of Cylavio Property Manager you are licensed to use."

        End If

        txtVersionDetails.Text = sVersionDetails

        ' The links are refreshed last so they match the General values just shown.
        UpdateURLs()

    End Sub

    Public Sub UpdateURLs()

        txtMediaPlayerURL.Text = General.LiveBrochurePreviewURL
        txtWebsiteURL.Text = General.WebsitePreviewURL
        ' The query string carries PropertyID and OwnerUserID as stored, so PropertyID 12 and
        ' OwnerUserID 7 end the link with "?pid=12&uid=7".
        txtCCPaymentURL.Text = "https://secure.payments.example/cc/cc-payment.aspx?pid=" & CStr(General.PropertyID) & "&uid=" & CStr(General.OwnerUserID)
        ' The label is set again here so it also refreshes when UpdateURLs is called on its own.
        If General.PropertyID > 0 Then
            lblSelectedPropertyID.Text = CStr(General.PropertyID)
        Else
            lblSelectedPropertyID.Text = "-"
        End If

    End Sub

    Private Sub PanelOverview_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' On every resize, this panel and pnlControls are passed to CenterControls.
        CenterControls(Me, pnlControls)
    End Sub

    Private Sub linkMediaPlayer_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMediaPlayer.LinkClicked

        ' Empty text is skipped so that Process.Start is never called without a target; the other
        ' two link handlers use the same guard.
        If Not txtMediaPlayerURL.Text.Length > 0 Then Exit Sub
        Process.Start(txtMediaPlayerURL.Text)

    End Sub

    Private Sub linkWebsiteURL_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkWebsiteURL.LinkClicked

        If Not txtWebsiteURL.Text.Length > 0 Then Exit Sub
        Process.Start(txtWebsiteURL.Text)

    End Sub

    Private Sub linkCCPaymentURL_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCCPaymentURL.LinkClicked

        If Not txtCCPaymentURL.Text.Length > 0 Then Exit Sub
        Process.Start(txtCCPaymentURL.Text)

    End Sub

    Private Sub btnCCPaymentToClipBoard_Click(sender As Object, e As System.EventArgs) Handles btnCCPaymentToClipBoard.Click

        ' Clipboard.SetText rejects an empty string, so each copy handler checks the length first.
        If Not txtCCPaymentURL.Text.Length > 0 Then Exit Sub
        Clipboard.SetText(txtCCPaymentURL.Text)

    End Sub

    Private Sub btnWebsiteToClipBoard_Click(sender As Object, e As System.EventArgs) Handles btnWebsiteToClipBoard.Click

        If Not txtWebsiteURL.Text.Length > 0 Then Exit Sub
        Clipboard.SetText(txtWebsiteURL.Text)

    End Sub

    Private Sub btnMediaPlayerToClipboard_Click(sender As Object, e As System.EventArgs) Handles btnMediaPlayerToClipboard.Click

        If Not txtMediaPlayerURL.Text.Length > 0 Then Exit Sub
        Clipboard.SetText(txtMediaPlayerURL.Text)

    End Sub

End Class
