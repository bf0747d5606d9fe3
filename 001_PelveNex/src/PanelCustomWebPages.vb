' Loads the custom web page list by calling VS into a DataSet, binds the current row's PageHTML to
' the HTML editor, and sends edits back as a change set. Add and delete both save pending edits
' first. They stop if anything is still unsaved, then call VS and reload the list so the grid and
' editor show the new state. The binding source position drives the editor content and the preview
' link, and GotoPage moves it by page name after an add.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Office
Public Class PanelCustomWebPages
    Public Sub New()
        InitializeComponent()
        LayoutControl1.Dock = DockStyle.Fill
    End Sub
    ''' <summary>
    ''' Shared by every method here and replaced on each reload, so HasChanges reflects only edits
    ''' made since the last load or accepted save.
    ''' </summary>
    Dim DSWebpages As New DataSet
    Public Sub GetCustomWebPages()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The DataSet and its table are replaced here, so the editor binding is rebuilt by
            ' BindFields right after.
            DSWebpages = VS.GetCustomWebPages(Username, Password, UserID, False)
            BSWebPages.DataSource = DSWebpages.Tables("WebMCPages")
            BindFields()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Error reading custom web page list", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub
    Public Sub SaveCustomWebPages()
        ' Commits the in-progress row edit into the table so HasChanges and GetChanges can see it.
        BSWebPages.EndEdit()
        If DSWebpages.HasChanges = False Then
            Return
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Only changed rows are sent. An empty result means success, and only then are changes
            ' accepted; on failure they stay pending, which the add and delete handlers check.
            Dim result As String = VS.SaveCustomWebPages(Username, Password, UserID, DSWebpages.GetChanges())
            Me.Cursor = Cursors.Default
            If result = "" Then
                Status("Custom webpages saved")
                DSWebpages.AcceptChanges()
            Else
                MsgBoxDX("Error saving custom web page:" & result, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error saving custom web page:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub
    Public Sub BindFields()
        'This method will reload the datasource fields.  Necessary after a save as an error prevents the editor from actually saving the changes
        HTMLCustomPages.HtmlEditor.DataBindings.Clear()
        ' Clearing first stops BodyHtml from being bound twice, which would throw.
        HTMLCustomPages.HtmlEditor.DataBindings.Add("BodyHtml", BSWebPages, "PageHTML")
    End Sub
    Private Sub btnCancelAdd_Click(sender As Object, e As EventArgs) Handles btnCancelAdd.Click
        btnAdd.HideDropDown()
    End Sub
    Public Sub GotoPage(PageName As String)
        ' Find matches the PageName column against the given name and returns -1 when no row
        ' matches.
        BSWebPages.Position = BSWebPages.Find("PageName", PageName)
    End Sub
    Private Sub btnAddPage_Click(sender As Object, e As EventArgs) Handles btnAddPage.Click
        If DemoMode Then Return
        SaveCustomWebPages()
        ' A failed save leaves HasChanges true; continuing would reload the list and discard those
        ' edits.
        If DSWebpages.HasChanges Then Return
        Try
            Dim FileName As String = txtNewPageFileName.Text
            Dim Title As String = txtNewPageTitle.Text
            Dim Desc As String = txtNewMetaDescription.Text
            Dim Keywords As String = txtNewMetaKeywords.Text
            Me.Cursor = Cursors.WaitCursor
            ' A zero result counts as failure, so the message shows 0. Any other value closes the
            ' add drop-down.
            Dim result As Integer = VS.AddCustomWebPage(Username, Password, UserID, FileName, Title, Desc, Keywords)
            Me.Cursor = Cursors.Default
            If result = 0 Then
                MsgBoxDX("Error adding page: " & result, "Can not add page", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            Else
                btnAdd.HideDropDown()
            End If
            Status("New page added")
            GetCustomWebPages()
            ' After the reload, selects the row whose PageName equals the file name just entered.
            GotoPage(FileName)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error Addeding Custom Web Page: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
        
    End Sub

    Private Sub btnDeletePage_Click(sender As Object, e As EventArgs) Handles btnDeletePage.Click
        If DemoMode Then Return
        SaveCustomWebPages()
        If DSWebpages.HasChanges Then Return
        ' A negative position means the list is empty and there is no current row to delete.
        If BSWebPages.Position < 0 Then Return
        Dim PageName As String = BSWebPages.Current("PageName")
        Dim ID As Integer = BSWebPages.Current("ID")
        If MsgBoxDX("Are you sure you want to delete '" & PageName & "'? If you proceed then this page can not be undeleted.", "Delete page", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Status("Deleting page")
                ' Success is an empty string, after which the list is reloaded so the deleted row
                ' disappears.
                Dim result As String = VS.DeleteCustomWebPage(Username, Password, UserID, ID, PageName)
                Me.Cursor = Cursors.Default
                If result = "" Then
                    Status("Page deleted")
                    GetCustomWebPages()
                Else
                    MsgBoxDX("Error deleting page: " & result, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error deleting page: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Try

        End If
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Clears the new-page fields on each click so a previous entry is not resubmitted.
        txtNewPageFileName.Text = ""
        txtNewPageTitle.Text = ""
        txtNewMetaDescription.Text = ""
        txtNewMetaKeywords.Text = ""

    End Sub

    Private Sub BSWebPages_CurrentChanged(sender As Object, e As EventArgs) Handles BSWebPages.CurrentChanged
        ' Fires on every position change, including when a reload replaces the list.
        If BSWebPages.Position < 0 Then
            link1.Text = ""
            Return
        End If
        Dim PageName As String = BSWebPages.Current("PageName")
        ' For example, with WebsitePreviewURL "site" and PageName "about", the link becomes
        ' "site/content/about.aspx".
        Dim Url As String = WebsitePreviewURL & "/content/" & PageName & ".aspx"
        link1.Text = Url

    End Sub

    Private Sub link1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles link1.LinkClicked
        If BSWebPages.Position < 0 Then Return
        Dim Webpage As String = link1.Text
        If Webpage.ToLower.Contains("http://") = False AndAlso Webpage.ToLower.Contains("https://") = False Then
            Webpage = "http://" & Webpage
        End If
        Process.Start(Webpage)
    End Sub
End Class
