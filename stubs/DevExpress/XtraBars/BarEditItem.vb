' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' An editor item: its repository item decides the editor shown (progress bar, combo box, text box), which shows
' and edits EditValue.

Namespace DevExpress.XtraBars

    Public Class BarEditItem
        Inherits Global.DevExpress.XtraBars.BarItem

        Private _editValue As Object
        Private _updating As Boolean

        Public Sub New()
        End Sub

        Public Property Edit As Global.DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property Width As Integer
        Public Event EditValueChanged As Global.System.EventHandler

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(ByVal value As Object)
                If Object.Equals(_editValue, value) Then Return
                _editValue = value
                UpdateViews()
                RaiseEvent EditValueChanged(Me, Global.System.EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function CreateViews(ByVal inMenu As Boolean) As Global.System.Collections.Generic.IEnumerable(Of ToolStripItem)
            Dim views As New Global.System.Collections.Generic.List(Of ToolStripItem)
            If Caption <> "" Then views.Add(Track(New ToolStripLabel()))
            Dim view As ToolStripItem
            If TypeOf Edit Is Global.DevExpress.XtraEditors.Repository.RepositoryItemProgressBar Then
                view = New ToolStripProgressBar()
            ElseIf TypeOf Edit Is Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox Then
                Dim combo As New ToolStripComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList}
                For Each entry As Object In DirectCast(Edit, Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox).Items
                    combo.Items.Add(entry)
                Next
                AddHandler combo.SelectedIndexChanged, Sub(sender, e) If Not _updating Then EditValue = combo.SelectedItem
                view = combo
            Else
                Dim box As New ToolStripTextBox()
                AddHandler box.TextChanged, Sub(sender, e) If Not _updating Then EditValue = box.Text
                view = box
            End If
            If Width > 0 Then view.AutoSize = False : view.Width = Width
            views.Add(Track(view))
            Return views
        End Function

        Protected Overrides Sub ApplyTo(ByVal view As ToolStripItem)
            MyBase.ApplyTo(view)
            _updating = True
            Try
                If TypeOf view Is ToolStripProgressBar Then
                    Dim bar = DirectCast(view, ToolStripProgressBar)
                    Dim max As Integer = 0
                    ' Only Maximum is read by name, so the repository item's Minimum is ignored
                    ' and the bar always starts at zero.
                    Integer.TryParse(Convert.ToString(BarViews.GetValue(Edit, "Maximum")), max)
                    bar.Maximum = If(max > 0, max, 100)
                    Dim value As Double = 0
                    If _editValue IsNot Nothing AndAlso Not IsDBNull(_editValue) Then Double.TryParse(_editValue.ToString(), value)
                    bar.Value = CInt(Math.Max(bar.Minimum, Math.Min(bar.Maximum, value)))
                ElseIf TypeOf view Is ToolStripComboBox Then
                    Dim combo = DirectCast(view, ToolStripComboBox)
                    ' A value not among the Items gives index -1 and clears the selection, whereas
                    ' a DevExpress combo box still shows such a value as its text.
                    combo.SelectedIndex = If(_editValue Is Nothing, -1, combo.Items.IndexOf(_editValue))
                ElseIf TypeOf view Is ToolStripTextBox Then
                    view.Text = If(_editValue Is Nothing, "", _editValue.ToString())
                End If
            Finally
                _updating = False
            End Try
        End Sub
    End Class

End Namespace
