' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTab), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraTab

    Public Class XtraTabControl
        Inherits Global.System.Windows.Forms.TabControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function BeginUpdate(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property BorderStylePage As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Function EndUpdate(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property HeaderAutoFill As Global.DevExpress.Utils.DefaultBoolean
        Public Property HeaderOrientation As Global.DevExpress.XtraTab.TabOrientation
        Public Shadows Property MultiLine As Global.DevExpress.Utils.DefaultBoolean
        Public Property ShowTabHeader As Global.DevExpress.Utils.DefaultBoolean
        Public Shadows Event Deselected As Global.DevExpress.XtraTab.TabPageEventHandler
        Public Event HotTrackedPageChanged As Global.DevExpress.XtraTab.TabPageChangedEventHandler

        Private _shownPage As Global.DevExpress.XtraTab.XtraTabPage

        Public Event SelectedPageChanged As Global.DevExpress.XtraTab.TabPageChangedEventHandler
        Public Event SelectedPageChanging As Global.DevExpress.XtraTab.TabPageChangingEventHandler

        ' The page shown; the same as the WinForms SelectedTab.
        Public Property SelectedTabPage As Global.DevExpress.XtraTab.XtraTabPage
            Get
                Return TryCast(SelectedTab, Global.DevExpress.XtraTab.XtraTabPage)
            End Get
            Set(ByVal value As Global.DevExpress.XtraTab.XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub OnSelecting(ByVal e As Global.System.Windows.Forms.TabControlCancelEventArgs)
            Dim args As New Global.DevExpress.XtraTab.TabPageChangingEventArgs() With {
                .PrevPage = _shownPage, .Page = TryCast(e.TabPage, Global.DevExpress.XtraTab.XtraTabPage)}
            RaiseEvent SelectedPageChanging(Me, args)
            e.Cancel = e.Cancel OrElse args.Cancel
            MyBase.OnSelecting(e)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim args As New Global.DevExpress.XtraTab.TabPageChangedEventArgs() With {.PrevPage = _shownPage, .Page = SelectedTabPage}
            _shownPage = SelectedTabPage
            RaiseEvent SelectedPageChanged(Me, args)
        End Sub
    End Class

End Namespace
