' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' A button item: a click raises ItemClick, or drops down its DropDownControl (a PopupMenu or PopupControlContainer).

Namespace DevExpress.XtraBars

    Public Class BarButtonItem
        Inherits Global.DevExpress.XtraBars.BarItem

        Private _down As Boolean

        Public Sub New()
        End Sub
        Public Sub New(ByVal manager As Global.DevExpress.XtraBars.BarManager, ByVal caption As Object)
            Me.New()
            Me.Caption = If(caption Is Nothing, "", caption.ToString())
            If manager IsNot Nothing Then manager.Items.Add(Me)
        End Sub

        Public Property ActAsDropDown As Boolean
        Public Property ButtonStyle As Global.DevExpress.XtraBars.BarButtonStyle
        Public Property Description As String = ""
        Public Property DropDownControl As Object
        Public Property DropDownEnabled As Boolean = True
        Public Property GroupIndex As Integer
        Public Property Hint As String = ""
        Public Property SuperTip As Global.DevExpress.Utils.SuperToolTip

        ' Pressed state of a check-style button.
        Public Property Down As Boolean
            Get
                Return _down
            End Get
            Set(ByVal value As Boolean)
                _down = value
                UpdateViews()
            End Set
        End Property

        Public Overrides Sub PerformClick()
            ' The button toggles on its own because GroupIndex is never read, so buttons sharing a
            ' group index do not release each other as they do in DevExpress.
            If ButtonStyle = BarButtonStyle.Check Then Down = Not Down
            If ActAsDropDown AndAlso DropDownEnabled AndAlso DropDownControl IsNot Nothing Then
                ShowDropDown()
                Return
            End If
            MyBase.PerformClick()
        End Sub

        ' Shows the DropDownControl under the mouse.
        Friend Sub ShowDropDown()
            Dim menu = TryCast(DropDownControl, Global.DevExpress.XtraBars.PopupMenu)
            ' The popup opens at the mouse pointer, not under the button link as in DevExpress.
            If menu IsNot Nothing Then menu.ShowPopup(Cursor.Position)
            Dim container = TryCast(DropDownControl, Global.DevExpress.XtraBars.PopupControlContainer)
            If container IsNot Nothing Then container.ShowPopup(Cursor.Position)
        End Sub

        Friend Overrides Function CreateViews(ByVal inMenu As Boolean) As Global.System.Collections.Generic.IEnumerable(Of ToolStripItem)
            If Not inMenu AndAlso ButtonStyle = BarButtonStyle.DropDown AndAlso DropDownEnabled AndAlso DropDownControl IsNot Nothing AndAlso Not ActAsDropDown Then
                ' A split button: the button part clicks, the arrow drops down.
                Dim split As New ToolStripSplitButton() With {.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText}
                AddHandler split.ButtonClick, Sub(sender, e) PerformClick()
                AddHandler split.DropDownOpening, Sub(sender, e) ShowDropDown()
                split.DropDownItems.Add(New ToolStripMenuItem() With {.Available = False})
                Return New ToolStripItem() {Track(split)}
            End If
            Return MyBase.CreateViews(inMenu)
        End Function

        Protected Overrides Sub ApplyTo(ByVal view As ToolStripItem)
            MyBase.ApplyTo(view)
            ' SuperTip is never shown here, and only Hint reaches the tool tip.
            If Hint <> "" Then view.ToolTipText = Hint
            If TypeOf view Is ToolStripButton Then DirectCast(view, ToolStripButton).Checked = _down
            If TypeOf view Is ToolStripMenuItem Then DirectCast(view, ToolStripMenuItem).Checked = _down
        End Sub
    End Class

End Namespace
