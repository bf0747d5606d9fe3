' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A list of check boxes: the entries of Items (value, description, check state), or the rows of DataSource
' shown by DisplayMember. ItemCheck is raised after an item's state has changed.

Namespace DevExpress.XtraEditors

    Public Class CheckedListBoxControl
        Inherits Global.System.Windows.Forms.CheckedListBox
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _rebuilding As Boolean
        Private _pendingIndex As Integer = -1
        Private _pendingState As Global.System.Windows.Forms.CheckState

        Public Sub New()
            IntegralHeight = False
            AddHandler Items.Changed, Sub(s, e) RebuildItems()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property HotTrackItems As Boolean
        Public Shadows ReadOnly Property Items As New Global.DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection()
        Public Property SortOrder As Global.System.Windows.Forms.SortOrder
        Public Shadows Event ItemCheck As Global.DevExpress.XtraEditors.Controls.ItemCheckEventHandler

        ' Shows the entries of Items (when there is no DataSource).
        Private Sub RebuildItems()
            If DataSource IsNot Nothing Then Return
            _rebuilding = True
            Try
                MyBase.Items.Clear()
                For Each item In Items
                    MyBase.Items.Add(item, item.CheckState)
                Next
            Finally
                _rebuilding = False
            End Try
        End Sub

        Public Sub CheckAll()
            For i As Integer = 0 To MyBase.Items.Count - 1
                SetItemChecked(i, True)
            Next
        End Sub

        ' The value of the item at the index: its Value, or its ValueMember field when bound.
        Public Function GetItemValue(ByVal index As Integer) As Object
            If index < 0 OrElse index >= MyBase.Items.Count Then Return Nothing
            Dim item = MyBase.Items(index)
            Dim entry = TryCast(item, Global.DevExpress.XtraEditors.Controls.CheckedListBoxItem)
            If entry IsNot Nothing Then Return entry.Value
            Return FilterItemOnProperty(item, ValueMember)
        End Function

        ' WinForms tells of a check before it stores it; ItemCheck handlers here see the new state already
        ' (GetItemCheckState and CheckedItems report it while they run).
        Protected Overrides Sub OnItemCheck(ByVal ice As Global.System.Windows.Forms.ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            If _rebuilding Then Return
            Dim entry = TryCast(MyBase.Items(ice.Index), Global.DevExpress.XtraEditors.Controls.CheckedListBoxItem)
            If entry IsNot Nothing Then entry.CheckState = ice.NewValue
            _pendingIndex = ice.Index
            _pendingState = ice.NewValue
            Try
                RaiseEvent ItemCheck(Me, New Global.DevExpress.XtraEditors.Controls.ItemCheckEventArgs(ice.Index, ice.NewValue))
            Finally
                _pendingIndex = -1
            End Try
        End Sub

        Public Shadows Function GetItemCheckState(ByVal index As Integer) As Global.System.Windows.Forms.CheckState
            If index = _pendingIndex Then Return _pendingState
            Return MyBase.GetItemCheckState(index)
        End Function

        ' The checked items (their ValueMember values when bound).
        Public Shadows ReadOnly Property CheckedItems As Global.System.Collections.IList
            Get
                Dim list As New Global.System.Collections.ArrayList()
                For i As Integer = 0 To MyBase.Items.Count - 1
                    If GetItemCheckState(i) = Global.System.Windows.Forms.CheckState.Checked Then list.Add(If(DataSource Is Nothing, MyBase.Items(i), GetItemValue(i)))
                Next
                Return list
            End Get
        End Property
    End Class

End Namespace
