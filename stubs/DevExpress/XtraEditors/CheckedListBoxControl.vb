' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A list of check boxes: the entries of Items (value, description, check state), or the rows of DataSource
' shown by DisplayMember. ItemCheck is raised after an item's state has changed.

Namespace DevExpress.XtraEditors

    Public Class CheckedListBoxControl
        Inherits Global.System.Windows.Forms.CheckedListBox
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _rebuilding As Boolean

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

        ' WinForms tells of a check before it happens; the item state (and Items) is updated first and then
        ' ItemCheck is raised.
        Protected Overrides Sub OnItemCheck(ByVal ice As Global.System.Windows.Forms.ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            If _rebuilding Then Return
            Dim entry = TryCast(MyBase.Items(ice.Index), Global.DevExpress.XtraEditors.Controls.CheckedListBoxItem)
            If entry IsNot Nothing Then entry.CheckState = ice.NewValue
            Dim args As New Global.DevExpress.XtraEditors.Controls.ItemCheckEventArgs(ice.Index, ice.NewValue)
            If IsHandleCreated Then
                BeginInvoke(New Global.System.Action(Sub() RaiseEvent ItemCheck(Me, args)))
            Else
                RaiseEvent ItemCheck(Me, args)
            End If
        End Sub
    End Class

End Namespace
