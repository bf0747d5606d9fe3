' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A text editor with a drop-down list of Properties.Items. Picking an item (or Up/Down in the text) makes it
' EditValue; SelectedIndex/SelectedItem follow EditValue and SelectedIndexChanged is raised when they change.

Namespace DevExpress.XtraEditors

    Public Class ComboBoxEdit
        Inherits Global.DevExpress.XtraEditors.PopupBaseEdit

        Private _lastIndex As Integer = -1

        Public Sub New()
            AddHandler InnerTextBox.KeyDown, AddressOf StepKeys
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
            End Get
        End Property

        ' The list entries, the value each stands for and the text shown for it.
        Protected Overridable Function ListItems() As Global.System.Collections.IList
            Return Properties.Items
        End Function
        Protected Overridable Function ItemValue(ByVal item As Object) As Object
            Return item
        End Function
        Protected Overridable Function ItemText(ByVal item As Object) As String
            Return If(item Is Nothing, "", item.ToString())
        End Function

        ''' <summary>
        ''' The second loop lets a value that equals no item but has the same ToString text count as
        ''' that item, so 5 selects an item "5". DevExpress ComboBoxEdit finds the selected index by
        ''' equality against Items only.
        ''' </summary>
        Private Function IndexOfValue(ByVal value As Object) As Integer
            If IsNullValue(value) Then Return -1
            Dim items = ListItems()
            For i As Integer = 0 To items.Count - 1
                If Object.Equals(ItemValue(items(i)), value) Then Return i
            Next
            For i As Integer = 0 To items.Count - 1
                Dim v = ItemValue(items(i))
                If v IsNot Nothing AndAlso v.ToString() = value.ToString() Then Return i
            Next
            Return -1
        End Function

        Public Overrides Property SelectedIndex As Integer
            Get
                Return IndexOfValue(EditValue)
            End Get
            Set(ByVal value As Integer)
                Dim items = ListItems()
                EditValue = If(value >= 0 AndAlso value < items.Count, ItemValue(items(value)), Nothing)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i >= 0, ListItems()(i), Nothing)
            End Get
            Set(ByVal value As Object)
                SelectedIndex = ListItems().IndexOf(value)
            End Set
        End Property

        Protected Overrides Function FormatForDisplay(ByVal value As Object) As String
            Dim i = IndexOfValue(value)
            If i >= 0 Then Return ItemText(ListItems()(i))
            Return MyBase.FormatForDisplay(value)
        End Function

        Protected Overrides Function EditText(ByVal value As Object) As String
            Return DisplayText(value)
        End Function

        ' Typed text matching an entry's text stands for that entry.
        Protected Overrides Function ParseText(ByVal text As String) As Object
            Dim items = ListItems()
            For i As Integer = 0 To items.Count - 1
                If ItemText(items(i)) = text Then Return ItemValue(items(i))
            Next
            Return MyBase.ParseText(text)
        End Function

        Protected Overrides Sub OnEditValueChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnEditValueChanged(e)
            Dim index = SelectedIndex
            If index <> _lastIndex Then
                _lastIndex = index
                OnSelectedIndexChanged(Global.System.EventArgs.Empty)
            End If
        End Sub

        Private Sub StepKeys(ByVal sender As Object, ByVal e As Global.System.Windows.Forms.KeyEventArgs)
            If e.Alt OrElse Properties.ReadOnly Then Return
            Dim items = ListItems()
            If items.Count = 0 Then Return
            If e.KeyCode = Global.System.Windows.Forms.Keys.Down Then
                SelectedIndex = Math.Min(items.Count - 1, SelectedIndex + 1)
                e.Handled = True
            ElseIf e.KeyCode = Global.System.Windows.Forms.Keys.Up Then
                SelectedIndex = Math.Max(0, SelectedIndex - 1)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Function CreatePopupControl() As Global.System.Windows.Forms.Control
            Dim items = ListItems()
            Dim list As New Global.System.Windows.Forms.ListBox() With {.IntegralHeight = False, .BorderStyle = Global.System.Windows.Forms.BorderStyle.None}
            For Each item As Object In items
                list.Items.Add(ItemText(item))
            Next
            list.SelectedIndex = SelectedIndex
            list.Height = Math.Max(1, Math.Min(items.Count, If(Properties.DropDownRows > 0, Properties.DropDownRows, 7))) * list.ItemHeight + 4
            list.Width = Width
            Dim pick = Sub()
                           Dim i = list.SelectedIndex
                           If i >= 0 Then SelectedIndex = i
                           ClosePopup()
                       End Sub
            AddHandler list.MouseClick, Sub(s, a) pick()
            AddHandler list.KeyDown, Sub(s, a)
                                         If a.KeyCode = Global.System.Windows.Forms.Keys.Enter Then pick()
                                     End Sub
            Return list
        End Function
    End Class

End Namespace
