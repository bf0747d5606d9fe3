' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A combo box whose drop-down is a list of check boxes (Properties.Items). EditValue is the checked values
' joined by ", " or, after SetFlags, the enum value combining the checked flags; setting EditValue checks the
' matching items. The text shows the checked items' descriptions (CustomDisplayText may change it).

Namespace DevExpress.XtraEditors

    Public Class CheckedComboBoxEdit
        Inherits Global.DevExpress.XtraEditors.PopupContainerEdit

        Private _list As Global.System.Windows.Forms.CheckedListBox
        Private _checkedFor As Object

        Public Sub New()
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property

        Protected Overrides Function TextEditorDisabled() As Boolean
            Return True
        End Function

        ' Checks the items a new EditValue names (items added with a check state keep it until then).
        Protected Overrides Sub UpdateDisplay()
            Dim value = EditValue
            If SameValue(value, _checkedFor) Then
                MyBase.UpdateDisplay()
                Return
            End If
            _checkedFor = value
            If Properties.FlagsType IsNot Nothing Then
                Dim bits As Long = 0
                If Not IsNullValue(value) Then
                    Try
                        bits = Global.System.Convert.ToInt64(value)
                    Catch ex As Global.System.Exception
                    End Try
                End If
                For Each item In Properties.Items
                    Dim itemBits = Global.System.Convert.ToInt64(item.Value)
                    item.CheckState = If((bits And itemBits) = itemBits, Global.System.Windows.Forms.CheckState.Checked, Global.System.Windows.Forms.CheckState.Unchecked)
                Next
            Else
                ' Here EditValue is always split on a comma. DevExpress splits on
                ' Properties.SeparatorChar, which is a comma by default.
                Dim parts = If(IsNullValue(value), New String() {}, value.ToString().Split(","c).Select(Function(p) p.Trim()).ToArray())
                For Each item In Properties.Items
                    item.CheckState = If(item.Value IsNot Nothing AndAlso parts.Contains(item.Value.ToString()), Global.System.Windows.Forms.CheckState.Checked, Global.System.Windows.Forms.CheckState.Unchecked)
                Next
            End If
            MyBase.UpdateDisplay()
        End Sub

        Protected Overrides Function FormatForDisplay(ByVal value As Object) As String
            Return String.Join(", ", Properties.Items.Where(Function(i) i.CheckState = Global.System.Windows.Forms.CheckState.Checked).Select(Function(i) i.ToString()))
        End Function

        ' The value the checked items make.
        Private Function CheckedValue() As Object
            Dim checkedItems = Properties.Items.Where(Function(i) i.CheckState = Global.System.Windows.Forms.CheckState.Checked).ToList()
            If Properties.FlagsType IsNot Nothing Then
                Dim bits As Long = 0
                For Each item In checkedItems
                    bits = bits Or Global.System.Convert.ToInt64(item.Value)
                Next
                Return Global.System.Enum.ToObject(Properties.FlagsType, bits)
            End If
            Return String.Join(", ", checkedItems.Select(Function(i) If(i.Value Is Nothing, "", i.Value.ToString())))
        End Function

        ''' <summary>
        ''' This drop-down lists only the items. The DevExpress CheckedComboBoxEdit also shows a
        ''' "(Select All)" entry and OK/Cancel buttons by default. Here, whenever the popup closes,
        ''' OnPopupClosed copies every check state back and sets EditValue, so there is no cancel
        ''' path.
        ''' </summary>
        Protected Overrides Function CreatePopupControl() As Global.System.Windows.Forms.Control
            _list = New Global.System.Windows.Forms.CheckedListBox() With {.CheckOnClick = True, .IntegralHeight = False, .BorderStyle = Global.System.Windows.Forms.BorderStyle.None}
            For Each item In Properties.Items
                _list.Items.Add(item, item.CheckState = Global.System.Windows.Forms.CheckState.Checked)
            Next
            Dim rows = Math.Max(1, Math.Min(Properties.Items.Count, If(Properties.DropDownRows > 0, Properties.DropDownRows, 7)))
            _list.Size = New Global.System.Drawing.Size(Width, rows * _list.ItemHeight + 6)
            Return _list
        End Function

        Protected Overrides Sub OnPopupClosed()
            If _list Is Nothing Then Return
            For i As Integer = 0 To _list.Items.Count - 1
                DirectCast(_list.Items(i), Global.DevExpress.XtraEditors.Controls.CheckedListBoxItem).CheckState = _list.GetItemCheckState(i)
            Next
            _list = Nothing
            EditValue = CheckedValue()
            UpdateDisplay()
        End Sub
    End Class

End Namespace
