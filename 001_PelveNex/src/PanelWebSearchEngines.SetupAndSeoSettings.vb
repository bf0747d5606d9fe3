' Loads the user's SEO settings from the VS web service into a DataSet, exposes its first table
' through a BindingSource for BindControls, and sends only changed rows back when saving. The
' constructor enables or disables the blog, reviews, news, site map and SEO report tabs together,
' based on General.eUser.SEOPackage. GetSEO should run before SaveSEO so that dsSEO holds the
' loaded table.
Imports DevExpress.XtraEditors

Partial Public Class PanelWebSearchEngines
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' bsSEO sits between the first table of dsSEO and the bound controls, so EndEdit is needed to
    ''' move pending edits into the table.
    ''' </summary>
    Dim bsSEO As New BindingSource
    Dim dsSEO As New DataSet


    Dim dsBlog As New DataSet
    Dim dsReviews As New DataSet
    Dim dsNews As New DataSet
    Dim LoadingBlogList As Boolean = False
    Dim DefaultBlogCategory As Integer = 0
    Public Sub New()
        InitializeComponent()
        Me.TabMain.Dock = DockStyle.Fill
        Me.gleProperty.DataSource = frmCylavio.PL.Properties.DataSource

        If General.eUser.SEOPackage Then
            Me.tbBlog.PageEnabled = True
            Me.tbReviews.PageEnabled = True
            Me.tbNews.PageEnabled = True
            Me.tbSiteMap.PageEnabled = True
            Me.tbSEOReports.PageEnabled = True
        Else
            Me.tbBlog.PageEnabled = False
            Me.tbReviews.PageEnabled = False
            Me.tbNews.PageEnabled = False
            Me.tbSiteMap.PageEnabled = False
            Me.tbSEOReports.PageEnabled = False
        End If


    End Sub


    Public Sub GetSEO()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Commits any open edit before the data source is replaced.
            bsSEO.EndEdit()
            dsSEO = VS.GetWebSEO(General.Username, General.Password, General.UserID)
            bsSEO.DataSource = dsSEO.Tables(0)

            BindControls()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting SEO Settings: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub SaveSEO()
        ' Demo mode returns before anything is saved, including the blog, review and news saves
        ' below.
        If DemoMode = True Then Exit Sub

        bsSEO.EndEdit()

        If dsSEO.HasChanges Then
            Try
                Me.Cursor = Cursors.WaitCursor
                ' GetChanges sends only the modified rows, and an empty string back means success.
                Dim S As String = VS.SaveWebSEO(Username, Password, UserID, dsSEO.GetChanges)
                Me.Cursor = Cursors.Default
                If S = "" Then


                    ' Clearing the row states stops the same edits from being sent again; on an
                    ' error they stay pending for the next save.
                    dsSEO.AcceptChanges()
                Else
                    MsgBoxDX("Error saving SEO Settings: " & S, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving SEO Settings: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try
        End If
            ' These three saves run whether or not the SEO rows changed or their save failed.
            SaveBlogEntries()
            SaveReviews()
            SaveNews()
    End Sub



End Class
