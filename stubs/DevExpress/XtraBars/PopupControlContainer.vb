' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' A panel of controls shown as a popup: ShowPopup moves it into a small borderless window at a screen point;
' HidePopup (or a click outside, when CloseOnOuterMouseClick/CloseOnLostFocus) closes the window.

Namespace DevExpress.XtraBars

    Public Class PopupControlContainer
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _window As Form

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        ''' <summary>
        ''' BorderStyle is stored but never applied in this stub, whereas DevExpress draws the
        ''' container's border with it; Appearance, LookAndFeel and ShowSizeGrip are likewise never
        ''' read here.
        ''' </summary>
        Public Shadows Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property CloseOnLostFocus As Boolean = True
        Public Property CloseOnOuterMouseClick As Boolean = True
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property Manager As Global.DevExpress.XtraBars.BarManager
        Public Property Ribbon As Global.DevExpress.XtraBars.Ribbon.RibbonControl
        Public Property ShowCloseButton As Boolean
        Public Property ShowSizeGrip As Boolean
        Public Event Popup As Global.System.EventHandler

        Friend ReadOnly Property IsPopupShown As Boolean
            Get
                Return _window IsNot Nothing AndAlso _window.Visible
            End Get
        End Property

        ' Shows the container with its child controls at the screen point and raises Popup.
        Public Sub ShowPopup(ByVal position As Global.System.Drawing.Point)
            If IsPopupShown Then Return
            Dim owner As Form = FindForm()
            If _window Is Nothing OrElse _window.IsDisposed Then
                ' The popup here is a tool window with its own caption bar. DevExpress shows the
                ' container in a borderless popup window instead.
                _window = New Form() With {
                    .FormBorderStyle = FormBorderStyle.FixedToolWindow,
                    .ShowInTaskbar = False,
                    .StartPosition = FormStartPosition.Manual,
                    .ControlBox = ShowCloseButton,
                    .Text = ""}
                AddHandler _window.Deactivate, AddressOf Window_Deactivate
                AddHandler _window.FormClosing, AddressOf Window_FormClosing
            End If
            If owner IsNot Nothing AndAlso owner IsNot _window Then
                _window.Owner = owner
                _window.Font = owner.Font
            End If
            Dim size As Global.System.Drawing.Size = Me.Size
            If Parent IsNot _window Then
                Parent = _window
            End If
            Dock = DockStyle.Fill
            _window.ClientSize = size
            Dim area = Screen.FromPoint(position).WorkingArea
            _window.Location = New Global.System.Drawing.Point(Math.Max(area.Left, Math.Min(position.X, area.Right - _window.Width)),
                                                               Math.Max(area.Top, Math.Min(position.Y, area.Bottom - _window.Height)))
            Visible = True
            RaiseEvent Popup(Me, Global.System.EventArgs.Empty)
            _window.Show()
            _window.Activate()
        End Sub

        Public Sub HidePopup()
            If _window IsNot Nothing AndAlso Not _window.IsDisposed Then _window.Hide()
        End Sub

        Private Sub Window_Deactivate(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            ' The stub treats both flags alike: losing activation closes the popup if either flag
            ' is set. DevExpress handles a click outside and a loss of focus as separate triggers.
            If Not (CloseOnLostFocus OrElse CloseOnOuterMouseClick) Then Return
            ' A window the popup opened itself (a message box) leaves it open.
            If Form.ActiveForm IsNot Nothing AndAlso Form.ActiveForm.Owner Is _window Then Return
            HidePopup()
        End Sub

        Private Sub Window_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
            ' Closing with the window's own close box only hides it, so it can be shown again.
            If e.CloseReason = CloseReason.UserClosing Then
                e.Cancel = True
                HidePopup()
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _window IsNot Nothing AndAlso Not _window.IsDisposed Then
                Dim window = _window
                _window = Nothing
                If Parent Is window Then Parent = Nothing
                window.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
