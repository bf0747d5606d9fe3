' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A group of radio buttons, one per Properties.Items entry (laid out in Properties.Columns columns, or else in as
' few columns as the control's height allows). EditValue is the Value of the selected item; SelectedIndexChanged
' follows changes of EditValue, not the designer's setup.

Namespace DevExpress.XtraEditors

    Public Class RadioGroup
        Inherits Global.DevExpress.XtraEditors.BaseEdit

        Private ReadOnly _panel As New Global.System.Windows.Forms.Panel()
        Private ReadOnly _buttons As New Global.System.Collections.Generic.List(Of Global.System.Windows.Forms.RadioButton)
        Private _selectedIndex As Integer = -1
        Private _syncing As Boolean
        Private _laying As Boolean

        Public Sub New()
            InnerControl = _panel
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup)
            End Get
        End Property

        ' The index of the item whose Value EditValue is (-1 for none); setting it sets EditValue.
        Public Overrides Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < Properties.Items.Count Then
                    EditValue = Properties.Items(value).Value
                Else
                    EditValue = Nothing
                End If
            End Set
        End Property

        Private Function IndexOfValue(ByVal value As Object) As Integer
            For i As Integer = 0 To Properties.Items.Count - 1
                Dim itemValue = Properties.Items(i).Value
                If Object.Equals(itemValue, value) Then Return i
            Next
            If IsNullValue(value) Then Return -1
            For i As Integer = 0 To Properties.Items.Count - 1
                Dim itemValue = Properties.Items(i).Value
                If itemValue IsNot Nothing AndAlso itemValue.ToString() = value.ToString() Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub UpdateDisplay()
            Dim index = IndexOfValue(EditValue)
            _syncing = True
            Try
                For i As Integer = 0 To _buttons.Count - 1
                    _buttons(i).Checked = (i = index)
                Next
            Finally
                _syncing = False
            End Try
            If index <> _selectedIndex Then
                _selectedIndex = index
                If Not _laying AndAlso Not Properties.IsInitializing Then OnSelectedIndexChanged(Global.System.EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            ' Only the appearance's back color reaches this stub's panel and buttons; DevExpress
            ' also applies other appearance settings, such as the fore color and font, to the
            ' items.
            If Properties.Appearance.Options.UseBackColor Then _panel.BackColor = Properties.Appearance.BackColor
            For Each b In _buttons
                b.Dispose()
            Next
            _buttons.Clear()
            For i As Integer = 0 To Properties.Items.Count - 1
                Dim item = Properties.Items(i)
                Dim b As New Global.System.Windows.Forms.RadioButton() With {.Text = item.Description, .Enabled = item.Enabled AndAlso Not Properties.ReadOnly, .AutoCheck = False, .Tag = i}
                AddHandler b.Click, AddressOf ButtonClicked
                _buttons.Add(b)
                _panel.Controls.Add(b)
            Next
            LayoutButtons()
        End Sub

        Private Sub ButtonClicked(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            If _syncing Then Return
            SelectedIndex = CInt(DirectCast(sender, Global.System.Windows.Forms.Control).Tag)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As Global.System.EventArgs)
            MyBase.OnResize(e)
            LayoutButtons()
        End Sub

        Private Sub LayoutButtons()
            If _buttons Is Nothing OrElse _buttons.Count = 0 Then Return
            Dim n = _buttons.Count
            Dim rowHeight = Math.Max(18, Font.Height + 6)
            Dim columns = Properties.Columns
            If columns <= 0 Then columns = CInt(Math.Ceiling(n / Math.Max(1, Math.Min(n, (ClientSize.Height - 4) \ rowHeight))))
            Dim rows = CInt(Math.Ceiling(n / columns))
            Dim cellWidth = Math.Max(20, (ClientSize.Width - 4) \ columns)
            Dim cellHeight = Math.Max(rowHeight, (ClientSize.Height - 4) \ Math.Max(1, rows))
            For i As Integer = 0 To n - 1
                _buttons(i).SetBounds(2 + (i Mod columns) * cellWidth, 2 + (i \ columns) * cellHeight + (cellHeight - rowHeight) \ 2, cellWidth, rowHeight)
            Next
            _laying = True
            Try
                UpdateDisplay()
            Finally
                _laying = False
            End Try
        End Sub
    End Class

End Namespace
