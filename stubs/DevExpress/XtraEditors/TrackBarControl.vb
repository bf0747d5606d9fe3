' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A track bar: Value (an Integer within Properties.Minimum..Maximum) is EditValue; moving the thumb raises
' EditValueChanged and ValueChanged.

Namespace DevExpress.XtraEditors

    Public Class TrackBarControl
        Inherits Global.DevExpress.XtraEditors.BaseEdit

        Private ReadOnly _bar As New Global.System.Windows.Forms.TrackBar()
        Private _syncing As Boolean

        Public Sub New()
            InnerControl = _bar
            MyBase.EditValue = 0
            AddHandler _bar.ValueChanged, Sub(s, e)
                                              If Not _syncing Then SetEditValue(_bar.Value, False)
                                          End Sub
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemTrackBar()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemTrackBar
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemTrackBar)
            End Get
        End Property

        Public Overrides Property Value As Object
            Get
                Return _bar.Value
            End Get
            Set(ByVal v As Object)
                EditValue = v
            End Set
        End Property

        Protected Overrides Function NormalizeEditValue(ByVal value As Object) As Object
            If IsNullValue(value) Then Return 0
            Try
                Return Math.Max(Properties.Minimum, Math.Min(Properties.Maximum, Global.System.Convert.ToInt32(value)))
            Catch ex As Global.System.Exception
                Return EditValue
            End Try
        End Function

        Protected Overrides Sub UpdateDisplay()
            If _bar Is Nothing Then Return
            _syncing = True
            Try
                _bar.Value = Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, CInt(If(EditValue, 0))))
            Finally
                _syncing = False
            End Try
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim p = Properties
            _bar.Minimum = Math.Min(p.Minimum, p.Maximum)
            _bar.Maximum = Math.Max(p.Minimum, p.Maximum)
            If p.TickFrequency > 0 Then _bar.TickFrequency = p.TickFrequency
            _bar.TickStyle = p.TickStyle
            ' Read-only here disables the inner WinForms bar, so it greys out and cannot take
            ' focus, whereas a read-only DevExpress editor stays enabled and focusable but ignores
            ' edits.
            _bar.Enabled = Not p.ReadOnly
        End Sub

        Protected Overrides Sub OnEditValueChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnEditValueChanged(e)
            OnValueChanged(e)
        End Sub
    End Class

End Namespace
