' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A check box showing Properties.Caption. EditValue is Properties.ValueChecked/ValueUnchecked when those are
' set, else True/False; check editors with the same RadioGroupIndex in one container act as radio buttons.

Namespace DevExpress.XtraEditors

    Public Class CheckEdit
        Inherits Global.DevExpress.XtraEditors.BaseEdit

        Protected ReadOnly InnerCheckBox As New Global.System.Windows.Forms.CheckBox()
        Private _syncing As Boolean

        Public Sub New()
            InnerCheckBox.AutoCheck = True
            InnerControl = InnerCheckBox
            AddHandler InnerCheckBox.CheckedChanged, AddressOf InnerCheckedChanged
            MyBase.EditValue = False
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
            End Get
        End Property

        <Global.System.ComponentModel.Bindable(True)>
        Public Property Checked As Boolean
            Get
                Return InnerCheckBox.Checked
            End Get
            Set(ByVal value As Boolean)
                InnerCheckBox.Checked = value
            End Set
        End Property

        Public Event CheckedChanged As Global.System.EventHandler

        ' The caption.
        Public Overrides Property Text As String
            Get
                If MyBase.Properties Is Nothing Then Return MyBase.Text
                Return Properties.Caption
            End Get
            Set(ByVal value As String)
                If MyBase.Properties Is Nothing Then
                    MyBase.Text = value
                Else
                    Properties.Caption = value
                End If
            End Set
        End Property

        ' The value standing for the checked or unchecked state.
        Private Function StateValue(ByVal isChecked As Boolean) As Object
            Dim v = If(isChecked, Properties.ValueChecked, Properties.ValueUnchecked)
            Return If(v, CObj(isChecked))
        End Function

        ''' <summary>
        ''' This stub knows only two states: null, or a value matching neither ValueChecked nor
        ''' ValueUnchecked and not convertible to Boolean, reads as unchecked. The DevExpress
        ''' CheckEdit also has an indeterminate state, tied to Properties.ValueGrayed.
        ''' </summary>
        Private Function IsCheckedValue(ByVal value As Object) As Boolean
            If IsNullValue(value) Then Return False
            If Properties.ValueChecked IsNot Nothing AndAlso (Object.Equals(value, Properties.ValueChecked) OrElse value.ToString() = Properties.ValueChecked.ToString()) Then Return True
            If Properties.ValueUnchecked IsNot Nothing AndAlso (Object.Equals(value, Properties.ValueUnchecked) OrElse value.ToString() = Properties.ValueUnchecked.ToString()) Then Return False
            Try
                Return Global.System.Convert.ToBoolean(value)
            Catch ex As Global.System.Exception
                Return False
            End Try
        End Function

        Protected Overrides Sub UpdateDisplay()
            _syncing = True
            Try
                Dim wasChecked = InnerCheckBox.Checked
                InnerCheckBox.Checked = IsCheckedValue(EditValue)
                If wasChecked <> InnerCheckBox.Checked Then
                    UncheckGroup()
                    If Not MyBase.Properties.IsInitializing Then RaiseEvent CheckedChanged(Me, Global.System.EventArgs.Empty)
                End If
            Finally
                _syncing = False
            End Try
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            InnerCheckBox.Text = Properties.Caption
            InnerCheckBox.AutoCheck = Not Properties.ReadOnly
            InnerCheckBox.CheckAlign = If(Properties.GlyphAlignment = Global.DevExpress.Utils.HorzAlignment.Far, Global.System.Drawing.ContentAlignment.MiddleRight, Global.System.Drawing.ContentAlignment.MiddleLeft)
            InnerCheckBox.TextAlign = Properties.Appearance.TextAlign(Global.System.Drawing.ContentAlignment.MiddleLeft)
            If Properties.Appearance.Options.UseImage Then InnerCheckBox.Image = Properties.Appearance.Image
        End Sub

        Private Sub InnerCheckedChanged(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            If _syncing Then Return
            If Not SetEditValue(StateValue(InnerCheckBox.Checked), False) Then Return
            UncheckGroup()
            RaiseEvent CheckedChanged(Me, e)
        End Sub

        ' A checked radio-style check editor unchecks the others of its group.
        Private Sub UncheckGroup()
            If Not InnerCheckBox.Checked OrElse Properties.RadioGroupIndex < 0 OrElse Parent Is Nothing Then Return
            For Each c As Global.System.Windows.Forms.Control In Parent.Controls
                Dim other = TryCast(c, CheckEdit)
                If other IsNot Nothing AndAlso other IsNot Me AndAlso other.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then other.Checked = False
            Next
        End Sub
    End Class

End Namespace
