' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' An editor with a drop-down: its combo button (also Alt+Down or F4, or a click on text that cannot be typed)
' raises QueryPopUp, which may cancel, then shows the control the editor kind makes (a list, calendar, grid
' ...) in a borderless window below the editor and raises Popup. The window closes when it loses focus or
' the editor closes it after a pick.

Namespace DevExpress.XtraEditors

    Public Class PopupBaseEdit
        Inherits Global.DevExpress.XtraEditors.ButtonEdit

        Private _popup As Global.System.Windows.Forms.Form
        Private _outsideClicks As OutsideClickFilter

        Public Sub New()
            AddHandler InnerTextBox.KeyDown, AddressOf InnerKeyDown
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupBase()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupBase
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupBase)
            End Get
        End Property

        Public Event QueryPopUp As Global.System.ComponentModel.CancelEventHandler
        Public Event Popup As Global.System.EventHandler

        ' A drop-down editor always shows its combo button.
        Protected Overrides Function ShownButtons() As Global.System.Collections.Generic.List(Of Global.DevExpress.XtraEditors.Controls.EditorButton)
            Dim list = MyBase.ShownButtons()
            ' This stub adds a combo button even when Properties.Buttons has none, while a
            ' DevExpress drop-down editor shows only the buttons its Buttons collection holds.
            If Not list.Any(Function(b) b.Kind = Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) Then
                list.Add(New Global.DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
            End If
            Return list
        End Function

        Protected Overrides Sub OnEditorButtonClick(ByVal button As Global.DevExpress.XtraEditors.Controls.EditorButton)
            If button.Kind = Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                If _popup IsNot Nothing Then ClosePopup() Else ShowPopup()
            Else
                MyBase.OnEditorButtonClick(button)
            End If
        End Sub

        Protected Overrides Sub OnTextClicked()
            If _popup Is Nothing Then ShowPopup()
        End Sub

        Private Sub InnerKeyDown(ByVal sender As Object, ByVal e As Global.System.Windows.Forms.KeyEventArgs)
            If (e.KeyCode = Global.System.Windows.Forms.Keys.Down AndAlso e.Alt) OrElse e.KeyCode = Global.System.Windows.Forms.Keys.F4 Then
                ShowPopup()
                e.Handled = True
            End If
        End Sub

        ' The control shown in the drop-down (Nothing: the editor has none).
        Protected Overridable Function CreatePopupControl() As Global.System.Windows.Forms.Control
            Return Nothing
        End Function

        ' Opens the drop-down.
        Protected Friend Overridable Sub ShowPopup()
            ' ShowPopup and ClosePopup are Protected Friend in this stub, so code outside this
            ' assembly cannot call them, while DevExpress makes both methods public.
            If _popup IsNot Nothing OrElse Properties.ReadOnly OrElse Not Enabled Then Return
            Dim e As New Global.System.ComponentModel.CancelEventArgs()
            RaiseEvent QueryPopUp(Me, e)
            If e.Cancel Then Return
            Dim content = CreatePopupControl()
            If content Is Nothing Then Return
            Dim form As New Global.System.Windows.Forms.Form() With {
                .FormBorderStyle = Global.System.Windows.Forms.FormBorderStyle.None, .ShowInTaskbar = False,
                .StartPosition = Global.System.Windows.Forms.FormStartPosition.Manual, .KeyPreview = True}
            Dim frame As New Global.System.Windows.Forms.Panel() With {.Dock = Global.System.Windows.Forms.DockStyle.Fill, .BorderStyle = Global.System.Windows.Forms.BorderStyle.FixedSingle}
            Dim size = content.Size
            content.Dock = Global.System.Windows.Forms.DockStyle.Fill
            frame.Controls.Add(content)
            form.Controls.Add(frame)
            form.ClientSize = New Global.System.Drawing.Size(Math.Max(Width, size.Width + 2), size.Height + 2)
            Dim below = PointToScreen(New Global.System.Drawing.Point(0, Height))
            Dim screen = Global.System.Windows.Forms.Screen.FromControl(Me).WorkingArea
            If below.Y + form.Height > screen.Bottom Then below.Y = Math.Max(screen.Top, PointToScreen(Global.System.Drawing.Point.Empty).Y - form.Height)
            If below.X + form.Width > screen.Right Then below.X = Math.Max(screen.Left, screen.Right - form.Width)
            form.Location = below
            AddHandler form.Deactivate, Sub(s, a) ClosePopup()
            AddHandler form.KeyDown, Sub(s, a)
                                         If a.KeyCode = Global.System.Windows.Forms.Keys.Escape Then ClosePopup()
                                     End Sub
            _popup = form
            _outsideClicks = New OutsideClickFilter(Me, form)
            Global.System.Windows.Forms.Application.AddMessageFilter(_outsideClicks)
            form.Show(FindForm())
            form.Activate()
            content.Focus()
            RaiseEvent Popup(Me, Global.System.EventArgs.Empty)
        End Sub

        ' Closes the drop-down (the editor has taken any pick already).
        Protected Friend Sub ClosePopup()
            Dim form = _popup
            If form Is Nothing Then Return
            _popup = Nothing
            Global.System.Windows.Forms.Application.RemoveMessageFilter(_outsideClicks)
            _outsideClicks = Nothing
            Dim hadFocus = form.ContainsFocus
            ' Closing raises no CloseUp or Closed event in this stub, and Escape closes just like
            ' a pick, while DevExpress raises those events and marks an Escape close as cancelled.
            OnPopupClosed()
            form.Close()
            form.Dispose()
            If hadFocus AndAlso InnerTextBox.CanFocus Then InnerTextBox.Focus()
        End Sub

        ' Called when the drop-down closes, before its control goes.
        Protected Overridable Sub OnPopupClosed()
        End Sub

        ' Closes the drop-down when a mouse button goes down outside it and outside the editor (the window
        ' manager may not deactivate it).
        Private NotInheritable Class OutsideClickFilter
            Implements Global.System.Windows.Forms.IMessageFilter

            Private ReadOnly _edit As PopupBaseEdit
            Private ReadOnly _form As Global.System.Windows.Forms.Form

            Public Sub New(ByVal edit As PopupBaseEdit, ByVal form As Global.System.Windows.Forms.Form)
                _edit = edit
                _form = form
            End Sub

            Public Function PreFilterMessage(ByRef m As Global.System.Windows.Forms.Message) As Boolean Implements Global.System.Windows.Forms.IMessageFilter.PreFilterMessage
                If m.Msg <> &H201 AndAlso m.Msg <> &H204 AndAlso m.Msg <> &H207 Then Return False
                Dim target = Global.System.Windows.Forms.Control.FromHandle(m.HWnd)
                Dim c = target
                While c IsNot Nothing
                    If c Is _form OrElse c Is _edit Then Return False
                    c = c.Parent
                End While
                _edit.BeginInvoke(New Global.System.Action(AddressOf _edit.ClosePopup))
                Return False
            End Function
        End Class

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then ClosePopup()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
