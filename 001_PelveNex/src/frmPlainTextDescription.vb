Imports System.Text.RegularExpressions

''' <summary>
''' Shows every description of one description set of the current property as plain text, each
''' under its title and in the order the service returns them, so the text can be read or copied
''' without markup. Nothing typed here is saved.
''' </summary>
Public Class frmPlainTextDescription

    Private _DescriptionSetID As Integer

    Public Property DescriptionSetID() As Integer
        Set(value As Integer)
            _DescriptionSetID = value
        End Set
        Get
            Return _DescriptionSetID
        End Get
    End Property

    Private Sub frmPlainTextDescription_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim sb As New System.Text.StringBuilder
            Dim ds As DataSet = General.VS.GetDescriptions(General.PropertyID, General.Username, General.Password, General.UserID, DescriptionSetID)
            For Each dr As DataRow In ds.Tables(0).Rows
                Dim Title As String = dr("title").ToString.Trim.Replace("/SQ", "'")
                ' The service escapes markup the same way as for PanelDescriptions.LoadDescription.
                Dim sHTML As String = General.VS.GetDescription(General.PropertyID, General.Username, General.Password, CInt(dr("ID")))
                If sHTML Is Nothing Then sHTML = ""
                sHTML = sHTML.Replace("/[", "<").Replace("/]", ">").Replace("/#", Chr(34)).Replace("/SQ", "'")
                sb.Append(Title).Append(vbCrLf).Append(vbCrLf)
                sb.Append(HtmlToPlainText(sHTML)).Append(vbCrLf).Append(vbCrLf)
            Next
            txtDescription.Text = sb.ToString.TrimEnd()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading descriptions: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Line breaks, paragraph and block ends become new lines, list items start with "- ", the
    ''' remaining tags are dropped and entities such as &amp;amp; are decoded.
    ''' </summary>
    Private Function HtmlToPlainText(ByVal Html As String) As String
        Dim s As String = Html.Replace(vbCr, "").Replace(vbLf, " ")
        s = Regex.Replace(s, "<\s*br\s*/?\s*>", vbCrLf, RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "<\s*li[^>]*>", vbCrLf & "- ", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "<\s*/\s*(p|div|h[1-6]|ul|ol|tr|table)\s*>", vbCrLf & vbCrLf, RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "<[^>]*>", "")
        s = System.Net.WebUtility.HtmlDecode(s)
        s = Regex.Replace(s, "[ \t\u00A0]+", " ")
        s = Regex.Replace(s, " *\r\n *", vbCrLf)
        s = Regex.Replace(s, "(\r\n){3,}", vbCrLf & vbCrLf)
        Return s.Trim()
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
