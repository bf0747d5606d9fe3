' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' The base of every editor: a control hosting a plain WinForms control that shows EditValue. Setting EditValue
' raises EditValueChanging (which may cancel) and EditValueChanged, so data bindings to "EditValue" follow it;
' the settings in Properties (a repository item) are shown on the hosted control.

Namespace DevExpress.XtraEditors

    Public Class BaseEdit
        Inherits Global.System.Windows.Forms.Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _properties As Global.DevExpress.XtraEditors.Repository.RepositoryItem
        Private _editValue As Object
        Private _inner As Global.System.Windows.Forms.Control
        Private _errors As Global.System.Windows.Forms.ErrorProvider
        Private _errorText As String = ""
        Private _value As Object

        Public Sub New()
            _properties = CreateProperties()
            _properties.OwnerEdit = Me
            SetStyle(Global.System.Windows.Forms.ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Global.System.Drawing.Size
            Get
                Return New Global.System.Drawing.Size(100, 20)
            End Get
        End Property
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            OnPropertiesChanged()
        End Sub

        Public Property MenuManager As Object
        Protected Overridable Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItem()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        ' Makes the editor use the settings (and raise the events) of the given repository item; used when a
        ' repository item creates its editor for a grid cell or a bar item.
        Friend Sub UseProperties(ByVal item As Global.DevExpress.XtraEditors.Repository.RepositoryItem)
            _properties = item
            item.OwnerEdit = Me
            OnPropertiesChanged()
        End Sub

        Public Property StyleController As Object
        Public Property SuperTip As Global.DevExpress.Utils.SuperToolTip
        Public Property ToolTip As String = ""

        Public Overridable Property SelectedIndex As Integer
        Public Event SelectedIndexChanged As Global.System.EventHandler
        Protected Overridable Sub OnSelectedIndexChanged(ByVal e As Global.System.EventArgs)
            RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

        Public Overridable Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property
        Public Event ValueChanged As Global.System.EventHandler
        Protected Overridable Sub OnValueChanged(ByVal e As Global.System.EventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        ' The edited value; setting it raises EditValueChanging and EditValueChanged (data bindings to EditValue
        ' listen to the latter).
        <Global.System.ComponentModel.Bindable(True)>
        Public Overridable Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(ByVal value As Object)
                SetEditValue(value, True)
            End Set
        End Property

        Public Event EditValueChanging As Global.DevExpress.XtraEditors.Controls.ChangingEventHandler
        Public Event EditValueChanged As Global.System.EventHandler

        ' Sets EditValue; refresh False when the hosted control already shows the value (the user typed it).
        ' Returns False when an EditValueChanging handler cancelled the change.
        Protected Function SetEditValue(ByVal value As Object, ByVal refresh As Boolean) As Boolean
            value = NormalizeEditValue(value)
            If SameValue(_editValue, value) Then
                If refresh Then UpdateDisplay()
                Return True
            End If
            If _properties.IsInitializing Then
                _editValue = value
                UpdateDisplay()
                Return True
            End If
            Dim args As New Global.DevExpress.XtraEditors.Controls.ChangingEventArgs(_editValue, value)
            OnEditValueChanging(args)
            If args.Cancel Then
                UpdateDisplay()
                Return False
            End If
            _editValue = args.NewValue
            If refresh OrElse Not SameValue(value, args.NewValue) Then UpdateDisplay()
            OnEditValueChanged(Global.System.EventArgs.Empty)
            Return True
        End Function

        Friend Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            If a.GetType() IsNot b.GetType() Then Return False
            Return Object.Equals(a, b)
        End Function

        ' Lets an editor bring a value into its own form (e.g. a colour stored as an integer).
        Protected Overridable Function NormalizeEditValue(ByVal value As Object) As Object
            Return value
        End Function

        Protected Overridable Sub OnEditValueChanging(ByVal e As Global.DevExpress.XtraEditors.Controls.ChangingEventArgs)
            RaiseEvent EditValueChanging(Me, e)
            If Not e.Cancel Then Properties.RaiseEditValueChanging(Me, e)
        End Sub

        Protected Overridable Sub OnEditValueChanged(ByVal e As Global.System.EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            Properties.RaiseEditValueChanged(Me, e)
        End Sub

        ' Shows EditValue on the hosted control.
        Protected Overridable Sub UpdateDisplay()
        End Sub

        ' Shows the settings of Properties on the hosted control.
        Protected Overridable Sub ApplyProperties()
            If Properties.Appearance.Options.UseBackColor Then BackColor = Properties.Appearance.BackColor
            If Properties.Appearance.Options.UseForeColor Then ForeColor = Properties.Appearance.ForeColor
            If Properties.Appearance.Options.UseFont AndAlso Properties.Appearance.Font IsNot Nothing Then Font = Properties.Appearance.Font
        End Sub

        Friend Sub OnPropertiesChanged()
            ApplyProperties()
            UpdateDisplay()
        End Sub

        ' The WinForms control the editor shows; its keyboard, mouse and focus events are raised as the editor's.
        Protected Property InnerControl As Global.System.Windows.Forms.Control
            Get
                Return _inner
            End Get
            Set(ByVal value As Global.System.Windows.Forms.Control)
                _inner = value
                If value Is Nothing Then Return
                value.Dock = Global.System.Windows.Forms.DockStyle.Fill
                Controls.Add(value)
                AddHandler value.KeyDown, Sub(s, e) OnKeyDown(e)
                AddHandler value.KeyUp, Sub(s, e) OnKeyUp(e)
                AddHandler value.KeyPress, Sub(s, e) OnKeyPress(e)
                AddHandler value.Click, Sub(s, e) OnClick(e)
                AddHandler value.DoubleClick, Sub(s, e) OnDoubleClick(e)
                AddHandler value.MouseDown, Sub(s, e) OnMouseDown(e)
                AddHandler value.MouseUp, Sub(s, e) OnMouseUp(e)
                AddHandler value.GotFocus, Sub(s, e) MyBase.OnGotFocus(e)
                AddHandler value.LostFocus, Sub(s, e) MyBase.OnLostFocus(e)
            End Set
        End Property

        ' Focus given to the editor goes on to the hosted control, which raises GotFocus/LostFocus for it.
        Protected Overrides Sub OnGotFocus(ByVal e As Global.System.EventArgs)
            If _inner IsNot Nothing AndAlso _inner.CanFocus Then
                _inner.Focus()
            Else
                MyBase.OnGotFocus(e)
            End If
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As Global.System.EventArgs)
            If _inner Is Nothing Then MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As Global.System.EventArgs)
            MyBase.OnHandleCreated(e)
            OnPropertiesChanged()
        End Sub

        ' The error shown next to the editor (empty for none).
        Public Property ErrorText As String
            Get
                Return _errorText
            End Get
            Set(ByVal value As String)
                _errorText = If(value, "")
                If _errors Is Nothing Then
                    If _errorText = "" Then Return
                    _errors = New Global.System.Windows.Forms.ErrorProvider() With {.BlinkStyle = Global.System.Windows.Forms.ErrorBlinkStyle.NeverBlink}
                End If
                _errors.SetError(Me, _errorText)
            End Set
        End Property

        ' Raises Validating and, when no handler cancels, Validated; returns whether the value is valid.
        Public Function DoValidate() As Boolean
            Dim e As New Global.System.ComponentModel.CancelEventArgs()
            OnValidating(e)
            If e.Cancel Then Return False
            OnValidated(Global.System.EventArgs.Empty)
            Return True
        End Function

        Friend Shared Function IsNullValue(ByVal value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is Global.System.DBNull
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _errors IsNot Nothing Then _errors.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
