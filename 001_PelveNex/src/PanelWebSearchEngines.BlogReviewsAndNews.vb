' Runs a tabbed control for a site's SEO page text, blog, guest reviews, news items and SEO report
' history, loading and saving each through General.VS calls that all carry General.Username,
' General.Password and General.UserID. Tab changes drive the data flow: SelectedPageChanging saves
' the page being left, and SelectedPageChanged reloads the page being entered. The blog, review
' and news lists each keep a DataSet behind a BindingSource. Saves send only the changed rows and
' accept them when the call returns an empty string. Adds and deletes reload the whole list, so
' they save pending edits first. The save, delete, blog-add and news-add paths return immediately
' when General.DemoMode is set.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports PelveNex.CylavioWS
Imports DevExpress.XtraCharts


Partial Public Class PanelWebSearchEngines
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "SEO"

    Public Sub BindControls()

        ' In a VB instance method a Static local is kept per instance, so each panel adds its
        ' bindings once. Adding a second binding to the same property of a control makes WinForms
        ' throw.
        Static mBinded As Boolean = False


        If mBinded = False Then
            ' Every editor binds to one column of bsSEO's current item, so edits flow back to that
            ' row rather than to a local copy.
            txtHomePageTitle.DataBindings.Add("EditValue", bsSEO, "HomePageTitle")
            txtHomePageMetaDescription.DataBindings.Add("EditValue", bsSEO, "HomePageMetaDescription")
            txtHomePageMetaKeywords.DataBindings.Add("EditValue", bsSEO, "HomePageMetaKeywords")
            txtSearchPageTitle.DataBindings.Add("EditValue", bsSEO, "SearchPageTitle")
            txtSearchPageMetaDescription.DataBindings.Add("EditValue", bsSEO, "SearchPageMetaDescription")
            txtSearchPageMetaKeywords.DataBindings.Add("EditValue", bsSEO, "SearchPageMetaKeywords")
            txtAboutUsPageTitle.DataBindings.Add("EditValue", bsSEO, "AboutUsPageTitle")
            txtAboutUsPageMetaDescription.DataBindings.Add("EditValue", bsSEO, "AboutUsPageMetaDescription")
            txtAboutUsPageMetaKeywords.DataBindings.Add("EditValue", bsSEO, "AboutUsPageMetaKeywords")
            txtContactPageTitle.DataBindings.Add("EditValue", bsSEO, "ContactPageTitle")
            txtContactPageMetaDescription.DataBindings.Add("EditValue", bsSEO, "ContactPageMetaDescription")
            txtContactPageMetaKeywords.DataBindings.Add("EditValue", bsSEO, "ContactPageMetaKeywords")
            txtBlogPageTitle.DataBindings.Add("EditValue", bsSEO, "BlogPageTitle")
            txtBlogPageMetaDescription.DataBindings.Add("EditValue", bsSEO, "BlogPageMetaDescription")
            txtBlogPageMetaKeywords.DataBindings.Add("EditValue", bsSEO, "BlogPageMetaKeywords")
            txtSiteMapPageTitle.DataBindings.Add("EditValue", bsSEO, "SiteMapPageTitle")
            txtSiteMapPageMetaDescription.DataBindings.Add("EditValue", bsSEO, "SiteMapPageMetaDescription")
            txtSiteMapPageMetaKeywords.DataBindings.Add("EditValue", bsSEO, "SiteMapPageMetaKeywords")
            txtNewsWidth.DataBindings.Add("EditValue", bsSEO, "NewsWidth")
            txtNewsHeight.DataBindings.Add("EditValue", bsSEO, "NewsHeight")
            txtNewsMargin.DataBindings.Add("EditValue", bsSEO, "NewsMargin")
            txtNewsTop.DataBindings.Add("EditValue", bsSEO, "NewsTop")
            txtNewsLeft.DataBindings.Add("EditValue", bsSEO, "NewsLeft")
            ckEnableReviews.DataBindings.Add("EditValue", bsSEO, "EnableReviews")
            ' The HTML editors bind their BodyHtml property instead of EditValue, so the blog
            ' header and site-map text are stored as HTML markup.
            txtBlogTopParagraph.HtmlEditor.DataBindings.Add("BodyHtml", bsSEO, "BlogTopParagraph")
            htmlSiteMap.HtmlEditor.DataBindings.Add("BodyHtml", bsSEO, "SiteMapText")
            txtSEOKeywords.DataBindings.Add("EditValue", bsSEO, "SEOKeywords")
            mBinded = True
        End If
    End Sub
#End Region

#Region "Blog"

    Private Sub btnEditBlogCategories_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditBlogCategories.Click

        EditBlogCategories()

    End Sub

    Public Sub EditBlogCategories()

        ' The dialog is assigned to F so that CategoryListChanged below, which handles
        ' F.CategoryListChanged, receives events from this instance. Each call replaces the
        ' previous dialog.
        F = New frmBlogCategories
        F.GetBlogCategories()
        F.ShowDialog()

    End Sub

    Public Sub CategoryListChanged() Handles F.CategoryListChanged

        ' Reloading here keeps the category lookup and DefaultBlogCategory current while
        ' categories are edited in the dialog.
        GetBlogCategories()

    End Sub

    Private Sub TabMain_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabMain.SelectedPageChanged

        ' The blog tab needs categories before entries, because loading categories enables or
        ' disables blog editing.
        If e.Page Is tbBlog Then
            GetBlogCategories()
            GetBlogEntries()
        End If

        If e.Page Is tbReviews Then
            GetReviews()
        End If

        If e.Page Is tbNews Then
            GetNews()
        End If

        If e.Page Is tbSEOReports Then
            GetSEOReports()
        End If

    End Sub

    Public Sub GetSEOReports()
        Try
            Cursor = Cursors.WaitCursor
            Dim ds As DataSet = General.VS.GetSEOReports(General.Username, General.Password, General.UserID)
            BSSEOReports.DataSource = ds.Tables(0)

            Me.ChartSEOReports.Series(0).DataSource = ds.Tables(0)
            Me.ChartSEOReports.Series(0).ArgumentDataMember = "ReportDate"
            Me.ChartSEOReports.Series(0).ValueDataMembers.AddRange(New String() {"SEOScore"})

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("Error getting SEO Reports: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Loads the category table used as the lookup source for the blog grid and for the add-entry
    ''' dialog. It also decides whether blog editing is allowed at all.
    ''' </summary>
    Public Sub GetBlogCategories()

        Dim ds As DataSet
        ds = General.VS.GetBlogCategories(General.Username, General.Password, General.UserID)
        GLECategory.DataSource = ds.Tables(0)

        ' With zero categories, adding an entry would have nothing to select, so editing is locked
        ' until one exists.
        If ds.Tables(0).Rows.Count = 0 Then
            EnableBlogEdits(False)
            ' The visibility check stops a second category dialog from opening when this runs from
            ' CategoryListChanged while the dialog is already on screen.
            If General.MsgBoxDX("You must add at least 1 blog category before you can add a blog entry." & vbCrLf & vbCr & "Would you like to add a category now?", "Add category", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes AndAlso (F Is Nothing OrElse Not F.Visible) Then
                EditBlogCategories()
            End If
        Else
            EnableBlogEdits(True)
            ' The first row's ID becomes the category preselected in the add dialog. For rows with
            ' IDs 7 and 3, in that order, 7 is used.
            DefaultBlogCategory = ds.Tables(0).Rows(0).Item("ID")
        End If

    End Sub

    Public Sub EnableBlogEdits(ByVal Enabled As Boolean)

        If Enabled Then
            grpBlogControls.Enabled = True
            GridViewBlog.OptionsBehavior.Editable = True
        Else
            grpBlogControls.Enabled = False
            GridViewBlog.OptionsBehavior.Editable = False
        End If

    End Sub

    Public Sub GetBlogEntries()

        ' The flag stops GetBlogTextPreview from fetching text for each PositionChanged event
        ' raised while the DataSource is being replaced. One explicit preview call follows the
        ' reload.
        LoadingBlogList = True
        Cursor = Cursors.WaitCursor
        Try
            ' dsBlog is replaced outright, so any unsaved edits in the old DataSet are lost.
            ' Callers that reload run SaveBlogEntries first.
            dsBlog = General.VS.GetBlogEntries(General.Username, General.Password, General.UserID)
            BSBlog.DataSource = dsBlog.Tables(0)
        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("Error getting blog entries: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Resetting in Finally clears the flag even when the fetch throws, so previews are not
            ' suppressed afterward.
            LoadingBlogList = False
            Cursor = Cursors.Default
        End Try

        GetBlogTextPreview()

    End Sub

    Private Sub btnAddBlogEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddBlogEntry.Click

        AddBlogEntry()

    End Sub

    Public Sub AddBlogEntry()

        If General.DemoMode Then
            Exit Sub
        End If

        ' Pending grid edits are sent before the dialog opens, because a successful add reloads
        ' dsBlog and would drop them.
        SaveBlogEntries()

        Dim frm As New frmAddBlogItem

        ' The dialog shares the same category table as the grid lookup, so both list the same
        ' categories.
        frm.gleCategory.Properties.DataSource = GLECategory.DataSource
        frm.gleCategory.EditValue = DefaultBlogCategory

        If frm.ShowDialog() = DialogResult.OK Then

            Try

                Cursor = Cursors.WaitCursor
                Dim ID As Integer = General.VS.AddBlogEntry(General.Username, General.Password, General.UserID, frm.dtDate.EditValue, frm.gleCategory.EditValue, frm.txtTitle.EditValue)
                Cursor = Cursors.Default
                ' A positive ID means the row was created. After the reload, Find locates that row
                ' by its ID column, which selects the new entry and triggers its preview.
                If ID > 0 Then
                    GetBlogEntries()
                    BSBlog.Position = BSBlog.Find("ID", ID)
                Else
                    General.MsgBoxDX("Error adding blog entry", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                General.MsgBoxDX("Error adding blog entry: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If

    End Sub

    Public Sub SaveBlogEntries()

        If General.DemoMode Then
            Exit Sub
        End If

        ' EndEdit commits a cell still being edited into its DataRow, so HasChanges sees it.
        BSBlog.EndEdit()
        If dsBlog.HasChanges Then

            Cursor = Cursors.WaitCursor
            ' GetChanges sends only added, modified or deleted rows. An empty reply string means
            ' success, and any other text is shown as the error.
            Dim res As String = General.VS.SaveBlogEntries(General.Username, General.Password, General.UserID, dsBlog.GetChanges)
            Cursor = Cursors.Default

            If res = "" Then
                ' Accepting marks the rows unchanged so they are not sent again. On failure the
                ' changes stay pending and are retried on the next save.
                dsBlog.AcceptChanges()
            Else
                General.MsgBoxDX("Error saving blog changes: " & res, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

    End Sub

    Private Sub btnDeleteBlogEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteBlogEntry.Click

        DeleteBlogEntry()

    End Sub

    Public Sub DeleteBlogEntry()

        If General.DemoMode Then
            Exit Sub
        End If

        ' Position is -1 when the list is empty, and no row is read then.
        If BSBlog.Position >= 0 Then
            ' Saving first matters because the list is reloaded after the delete, and that reload
            ' would discard pending edits.
            SaveBlogEntries()
            Dim ID As Integer = BSBlog.Current.Item("ID")
            Dim Txt As String = BSBlog.Current.Item("Title")
            Dim res As DialogResult = General.MsgBoxDX("Are you sure you want to delete entry:" & vbCrLf & vbCrLf & Txt, "Delete?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' Both No and Cancel leave the entry in place.
            If res = DialogResult.Yes Then
                Cursor = Cursors.WaitCursor
                Dim deleteres As String = General.VS.DeleteBlogEntry(General.Username, General.Password, General.UserID, ID)
                Cursor = Cursors.Default
                If deleteres <> "" Then
                    General.MsgBoxDX("Error deleting blog entry: " & deleteres, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' The list is reloaded whether or not the delete reported an error, so the grid
                ' matches what the server now holds.
                GetBlogEntries()
            End If
        End If

    End Sub

    Private Sub BSBlog_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSBlog.CurrentChanged

    End Sub

    ''' <summary>
    ''' Fetches a row's HTML body on demand rather than keeping it in the grid table. Changing the
    ''' selection costs one GetBlogText call.
    ''' </summary>
    Public Sub GetBlogTextPreview()

        ' Skipped during a reload, when Current may point at rows that are being replaced.
        If BSBlog.Position >= 0 And LoadingBlogList = False Then

            Dim ID As Integer = BSBlog.Current.Item("ID")

            Cursor = Cursors.WaitCursor
            Dim Res As String = General.VS.GetBlogText(General.Username, General.Password, General.UserID, ID)
            Cursor = Cursors.Default

            ' Assigning DocumentText renders the HTML string directly in the browser control, with
            ' no navigation to a file or URL.
            WBBlog.DocumentText = Res

        End If

    End Sub

    Private Sub BSBlog_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSBlog.PositionChanged

        GetBlogTextPreview()

    End Sub

    Private Sub btnEditBlogEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditBlogEntry.Click

        EditBlog()

    End Sub

    ''' <summary>
    ''' Opens the selected entry's HTML in a modal editor and writes it back when the editor closes
    ''' with OK.
    ''' </summary>
    Public Sub EditBlog()

        If BSBlog.Position >= 0 Then

            Dim ID As Integer = BSBlog.Current.Item("ID")

            General.ShowPleaseWait("Loading ...")

            Dim frm As New frmHTMLEditor
            Dim BodyTxt As String = General.VS.GetBlogText(General.Username, General.Password, General.UserID, ID)
            frm.Text = "Edit Blog"
            ' The editor starts from the stored body, so closing with OK saves the full edited
            ' text in place of the stored version.
            frm.PanelHTMLEditor1.HtmlEditor.BodyHtml = BodyTxt

            Dim Result As DialogResult = frm.ShowDialog()

            ' The wait message stays up until the editor closes, which covers both loading and
            ' editing.
            General.HidePleaseWait()

            ' In demo mode the editor can still be opened and viewed, but nothing is written back.
            If Result = DialogResult.OK AndAlso Not General.DemoMode Then
                Cursor = Cursors.WaitCursor
                Dim NewBodyTxt As String = frm.PanelHTMLEditor1.HtmlEditor.BodyHtml
                ' The preview updates from the edited text right away instead of fetching it again
                ' from the server.
                WBBlog.DocumentText = NewBodyTxt
                Dim res As String = General.VS.SaveBlogText(General.Username, General.Password, General.UserID, ID, NewBodyTxt)
                Cursor = Cursors.Default
            End If
            ' Forms shown with ShowDialog are not disposed on close, so this releases the editor's
            ' resources.
            frm.Dispose()

        End If

    End Sub
#End Region

#Region "Reviews"

    Public Sub GetReviews()

        Cursor = Cursors.WaitCursor

        Dim ApprovalType As eGuestReviewsApprovalType

        ' The combo's display text maps to the approval filter. For example, "Not Approved"
        ' requests only unapproved reviews.
        Select Case cmbApprovalStatus.EditValue
            Case "All"
                ApprovalType = eGuestReviewsApprovalType.All
            Case "Not Approved"
                ApprovalType = eGuestReviewsApprovalType.UnapprovedOnly
            Case "Approved"
                ApprovalType = eGuestReviewsApprovalType.ApprovedOnly
        End Select

        ' Ticking the all-properties box passes 0 in place of General.PropertyID.
        dsReviews = General.VS.GetGuestReviews(General.Username, General.Password, General.UserID, If(ckAllProperties.Checked, 0, General.PropertyID), ApprovalType)
        BSReviews.DataSource = dsReviews.Tables(0)
        Cursor = Cursors.Default

    End Sub

    Private Sub btnFilterReviews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFilterReviews.Click

        ' Pending review edits are saved before the filter reloads dsReviews, which would
        ' otherwise discard them.
        SaveReviews()
        GetReviews()

    End Sub

    Private Sub btnDeleteReview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteReview.Click

        DeleteReview()

    End Sub

    Public Sub DeleteReview()

        If General.DemoMode Then
            Exit Sub
        End If

        If BSReviews.Position >= 0 Then
            Dim ID As Integer = BSReviews.Current.Item("ID")
            Dim res As DialogResult = General.MsgBoxDX("Are you sure you want to delete the selected review?", "Delete?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If res = DialogResult.Yes Then
                Try
                    Cursor = Cursors.WaitCursor
                    ' The property ID comes from the review row itself, so deletes work when the
                    ' list spans all properties.
                    Dim Res2 As String = General.VS.DeleteGuestReview(General.Username, General.Password, General.UserID, BSReviews.Current.Item("PropertyID"), ID)
                    If Res2 = "" Then
                        GetReviews()
                    Else
                        General.MsgBoxDX("Error deleting review: " & Res2, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    Cursor = Cursors.Default
                Catch ex As Exception
                    Cursor = Cursors.Default
                    General.MsgBoxDX("Error deleting review: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the same save pattern as SaveBlogEntries. It commits the current edit, sends
    ''' GetChanges, and accepts the changes only on an empty reply.
    ''' </summary>
    Public Sub SaveReviews()

        If General.DemoMode Then
            Exit Sub
        End If

        BSReviews.EndEdit()
        If dsReviews.HasChanges Then

            Cursor = Cursors.WaitCursor
            Dim res As String = General.VS.SaveGuestReviews(General.Username, General.Password, General.UserID, dsReviews.GetChanges)
            Cursor = Cursors.Default

            If res = "" Then
                dsReviews.AcceptChanges()
            Else
                General.MsgBoxDX("Error saving reviews: " & res, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

    End Sub

    Private Sub btnAddReview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddReview.Click

        ' The save runs here rather than inside AddReview, because the add reloads dsReviews on
        ' success.
        SaveReviews()
        AddReview()

    End Sub

    Public Sub AddReview()

        Dim frm As New frmAddGuestReview

        If frm.ShowDialog = DialogResult.OK Then

            Try
                Cursor = Cursors.WaitCursor
                ' Only the property chosen in the dialog is sent. A positive returned ID marks
                ' success, and that row is then selected after the reload.
                Dim ID As Integer = General.VS.AddGuestReview(General.Username, General.Password, General.UserID, frm.gleProperty.EditValue)
                Cursor = Cursors.Default
                If ID > 0 Then
                    GetReviews()
                    BSReviews.Position = BSReviews.Find("ID", ID)
                Else
                    General.MsgBoxDX("Error adding review", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                General.MsgBoxDX("Error adding review: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If

    End Sub

#End Region

#Region "News"

    Public Sub GetNews()

        Try
            Cursor = Cursors.WaitCursor
            ' dsNews is replaced on each load, so SaveNews must run before any path that calls
            ' this.
            dsNews = General.VS.GetNewItems(General.Username, General.Password, General.UserID)
            BSNews.DataSource = dsNews.Tables(0)
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("Error getting news items: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnAddNews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddNews.Click

        If General.DemoMode Then
            Exit Sub
        End If

        Try
            ' Saving before the add keeps pending news edits from being lost in the reload that
            ' follows.
            SaveNews()
            Cursor = Cursors.WaitCursor
            Dim NewID As Integer = General.VS.AddNewsItem(General.Username, General.Password, General.UserID)
            ' Zero or a negative ID counts as failure. The message reports the 0 case.
            If NewID > 0 Then
                GetNews()
                BSNews.Position = BSNews.Find("ID", NewID)
            Else
                General.MsgBoxDX("Error adding news. Returned Row ID = 0", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("AddNews: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnDeleteNews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteNews.Click

        If General.DemoMode Then
            Exit Sub
        End If

        ' Edits are saved even if the user then cancels the delete, since the save runs before the
        ' confirmation.
        SaveNews()

        If BSNews.Position >= 0 Then
            Dim Txt As String = BSNews.Current.Item("Title")
            Dim ID As Integer = BSNews.Current.Item("ID")
            Dim res As DialogResult = General.MsgBoxDX("Are you sure you want to delete news item:" & vbCrLf & vbCrLf & Txt, "Delete News Item?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If res = DialogResult.Yes Then

                Cursor = Cursors.WaitCursor
                Dim res1 As String = General.VS.DeleteNewsItem(General.Username, General.Password, General.UserID, ID)
                ' An empty string means the delete succeeded. Any other text is the error to show.
                If res1 = "" Then
                    General.Status("News item deleted")
                    GetNews()
                Else
                    Cursor = Cursors.Default
                    General.MsgBoxDX("Error deleting news item: " & res1, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Cursor = Cursors.Default

            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the same save pattern as the blog and review saves. It also reports success on the
    ''' status bar.
    ''' </summary>
    Public Sub SaveNews()

        If General.DemoMode Then
            Exit Sub
        End If

        BSNews.EndEdit()

        If dsNews.HasChanges Then

            Cursor = Cursors.WaitCursor
            Dim Res As String = General.VS.SaveNewsItems(General.Username, General.Password, General.UserID, dsNews.GetChanges)
            If Res = "" Then
                dsNews.AcceptChanges()
                General.Status("Saved news")
            Else
                Cursor = Cursors.Default
                General.MsgBoxDX("Error saving news: " & Res, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Cursor = Cursors.Default

        End If

    End Sub

    Private Sub btnCopyNewsHTMLCodeToClipboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyNewsHTMLCodeToClipboard.Click

        Cursor = Cursors.WaitCursor
        ' This call takes the user ID as a string, unlike the other calls here. An empty reply is
        ' treated as an error, so nothing is copied.
        Dim Res As String = General.VS.GetNewsHTML(General.Username, General.Password, CStr(General.UserID))
        Cursor = Cursors.Default

        If Res = "" Then
            General.MsgBoxDX("There was an error getting the HTML", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The clipboard receives the returned HTML text unchanged for pasting into a web page.
            Clipboard.SetText(Res)
            General.MsgBoxDX("HTML has been copied to the clipboard. Paste this in to the page on your site where you would like it to appear", "HTML", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Fires before the new page is shown, so the page being left is saved before
    ''' SelectedPageChanged loads the next one. Leaving the site-map page saves the SEO fields.
    ''' </summary>
    Private Sub TabMain_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles TabMain.SelectedPageChanging

        If e.PrevPage Is tbBlog Then
            SaveBlogEntries()
        End If

        If e.PrevPage Is tbReviews Then
            SaveReviews()
        End If

        If e.PrevPage Is tbSiteMap Then
            SaveSEO()
        End If

        If e.PrevPage Is tbNews Then
            SaveNews()
        End If

    End Sub

    Private Sub btnViewSEOReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewSEOReport.Click

        ViewSEOReport()

    End Sub

    Public Sub ViewSEOReport()

        If BSSEOReports.Position >= 0 Then

            ' The URL is built from parts: RootPath, then the user ID, then "/SEOReports/", then
            ' the row's ReportFileName, then ".pdf". For user 42 and file "r1", that gives
            ' RootPath followed by "42/SEOReports/r1.pdf".
            Dim Path As String = General.RootPath & CStr(General.UserID) & "/" & "SEOReports" & "/"

            Dim URL As String = Path & BSSEOReports.Current.Item("ReportFileName") & ".pdf"

            Dim frm As New frmViewSEOReport

            General.ShowPleaseWait("Loading ...")
            frm.WB1.Navigate(URL)
            ' The title formats ReportDate with "MMM dd, yyyy" and appends the score with a
            ' percent sign. A score of 87 shows as "Score = 87%".
            frm.Text = ("SEO Report " & Format(BSSEOReports.Current.Item("ReportDate"), "MMM dd, yyyy") & " - Score = " & BSSEOReports.Current.Item("SEOScore")) & "%"
            frm.ShowDialog()
            frm.Dispose()

        End If

    End Sub

    Private Sub GridControlSEOReports_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControlSEOReports.Click

    End Sub

    ''' <summary>
    ''' Double-clicking a report row opens the same viewer as the View button, for the row
    ''' BSSEOReports has current.
    ''' </summary>
    Private Sub GridControlSEOReports_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControlSEOReports.DoubleClick

        ViewSEOReport()

    End Sub

End Class
