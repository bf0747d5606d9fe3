' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTab), built on System.Windows.Forms.
' A TabControl whose TabPages hold every page, hidden ones too (PageVisible = False takes the page's tab off the
' WinForms control, True puts it back in its place). SelectedTabPage works before the handle exists and raises
' SelectedPageChanging (which may cancel) and SelectedPageChanged whether code or a click changes the page;
' a page with PageEnabled = False cannot be selected by a click.

Namespace DevExpress.XtraTab

    Public Class XtraTabControl
        Inherits Global.System.Windows.Forms.TabControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _selected As XtraTabPage
        Private _pending As XtraTabPage
        Private _suppress As Integer

        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            ResumeLayout()
        End Sub
        ''' <summary>
        ''' These appearance settings are only stored here and nothing reads them, unlike
        ''' DevExpress, where for example ShowTabHeader = False hides the tab headers.
        ''' </summary>
        Public Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property BorderStylePage As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property HeaderAutoFill As Global.DevExpress.Utils.DefaultBoolean
        Public Property HeaderOrientation As Global.DevExpress.XtraTab.TabOrientation
        Public Shadows Property MultiLine As Global.DevExpress.Utils.DefaultBoolean
        Public Property ShowTabHeader As Global.DevExpress.Utils.DefaultBoolean
        Public Shadows Event Deselected As Global.DevExpress.XtraTab.TabPageEventHandler
        ''' <summary>
        ''' Never raised in this stub, while DevExpress raises it as the pointer moves over the tab
        ''' headers.
        ''' </summary>
        Public Event HotTrackedPageChanged As Global.DevExpress.XtraTab.TabPageChangedEventHandler
        Public Event SelectedPageChanged As Global.DevExpress.XtraTab.TabPageChangedEventHandler
        Public Event SelectedPageChanging As Global.DevExpress.XtraTab.TabPageChangingEventHandler

        ' Every page, shown or hidden, in order.
        Public Shadows ReadOnly Property TabPages As Global.DevExpress.XtraTab.XtraTabPageCollection

        Public Property SelectedTabPage As Global.DevExpress.XtraTab.XtraTabPage
            Get
                Return _selected
            End Get
            Set(ByVal value As Global.DevExpress.XtraTab.XtraTabPage)
                If value Is _selected Then Return
                ' A page set before it joins TabPages (as the designer does) is selected when it joins.
                If value IsNot Nothing AndAlso Not TabPages.Contains(value) Then _pending = value : Return
                If value IsNot Nothing AndAlso Not value.PageVisible Then Return
                Dim args As New Global.DevExpress.XtraTab.TabPageChangingEventArgs() With {.PrevPage = _selected, .Page = value}
                RaiseEvent SelectedPageChanging(Me, args)
                If args.Cancel Then Return
                ShowPage(value)
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(_selected)
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property

        ' Makes the page the selected one and raises SelectedPageChanged.
        Private Sub ShowPage(ByVal page As XtraTabPage)
            Dim prev = _selected
            _selected = page
            SyncSelection()
            RaiseEvent SelectedPageChanged(Me, New Global.DevExpress.XtraTab.TabPageChangedEventArgs() With {.PrevPage = prev, .Page = page})
        End Sub

        ' Puts the WinForms selection on the selected page.
        Private Sub SyncSelection()
            If _selected Is Nothing OrElse MyBase.SelectedTab Is _selected OrElse Not MyBase.TabPages.Contains(_selected) Then Return
            _suppress += 1
            Try
                MyBase.SelectedTab = _selected
            Finally
                _suppress -= 1
            End Try
        End Sub

        Friend Sub PageAdded(ByVal page As XtraTabPage)
            If page.PageVisible Then ShowTab(page)
            If (_selected Is Nothing OrElse page Is _pending) AndAlso page.PageVisible Then
                If page Is _pending Then _pending = Nothing
                _selected = page
                SyncSelection()
            End If
        End Sub

        Friend Sub PageRemoved(ByVal page As XtraTabPage)
            If MyBase.TabPages.Contains(page) Then HideTab(page)
            If page Is _selected Then SelectNextVisible(page)
        End Sub

        Friend Sub PageVisibleChanged(ByVal page As XtraTabPage)
            If Not TabPages.Contains(page) Then Return
            If page.PageVisible Then
                ShowTab(page)
                If _selected Is Nothing Then SelectedTabPage = page
            Else
                HideTab(page)
                If page Is _selected Then SelectNextVisible(page)
            End If
        End Sub

        Private Sub SelectNextVisible(ByVal leaving As XtraTabPage)
            Dim index As Integer = TabPages.IndexOf(leaving)
            Dim nextPage As XtraTabPage = Nothing
            For i As Integer = 0 To TabPages.Count - 1
                Dim candidate = TabPages(i)
                If candidate IsNot leaving AndAlso candidate.PageVisible AndAlso MyBase.TabPages.Contains(candidate) Then
                    nextPage = candidate
                    If i > index Then Exit For
                End If
            Next
            ShowPage(nextPage)
        End Sub

        ' Puts the page's tab on the WinForms control after the shown pages that come before it.
        Private Sub ShowTab(ByVal page As XtraTabPage)
            If MyBase.TabPages.Contains(page) Then Return
            Dim position As Integer = 0
            For Each other As XtraTabPage In TabPages
                If other Is page Then Exit For
                If MyBase.TabPages.Contains(other) Then position += 1
            Next
            _suppress += 1
            Try
                MyBase.TabPages.Insert(position, page)
            Finally
                _suppress -= 1
            End Try
            SyncSelection()
        End Sub

        Private Sub HideTab(ByVal page As XtraTabPage)
            _suppress += 1
            Try
                MyBase.TabPages.Remove(page)
            Finally
                _suppress -= 1
            End Try
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' A page added through Controls.Add joins TabPages too.
            Dim page = TryCast(e.Control, XtraTabPage)
            If page IsNot Nothing AndAlso Not TabPages.Contains(page) Then TabPages.Add(page)
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As Global.System.EventArgs)
            MyBase.OnHandleCreated(e)
            SyncSelection()
        End Sub

        Protected Overrides Sub OnSelecting(ByVal e As Global.System.Windows.Forms.TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            If _suppress > 0 OrElse e.Cancel Then Return
            Dim page = TryCast(e.TabPage, XtraTabPage)
            If page Is _selected Then Return
            If page IsNot Nothing AndAlso Not page.PageEnabled Then
                e.Cancel = True
                Return
            End If
            Dim args As New Global.DevExpress.XtraTab.TabPageChangingEventArgs() With {.PrevPage = _selected, .Page = page}
            RaiseEvent SelectedPageChanging(Me, args)
            e.Cancel = args.Cancel
        End Sub

        Protected Overrides Sub OnDeselected(ByVal e As TabControlEventArgs)
            MyBase.OnDeselected(e)
            ' The args carry no page here, while DevExpress reports the deselected page.
            If _suppress = 0 Then RaiseEvent Deselected(Me, New Global.DevExpress.XtraTab.TabPageEventArgs())
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _suppress > 0 Then Return
            Dim page = TryCast(MyBase.SelectedTab, XtraTabPage)
            If page IsNot Nothing AndAlso page IsNot _selected Then ShowPage(page)
        End Sub
    End Class

    ' The pages of an XtraTabControl, hidden ones included.
    Public Class XtraTabPageCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of XtraTabPage)

        Private ReadOnly _owner As XtraTabControl

        Public Sub New(ByVal owner As XtraTabControl)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As XtraTabPage)
            If item Is Nothing OrElse Contains(item) Then Return
            MyBase.InsertItem(index, item)
            item.TabControl = _owner
            _owner.PageAdded(item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            item.TabControl = Nothing
            _owner.PageRemoved(item)
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveItem(Count - 1)
            End While
        End Sub

    End Class

End Namespace
