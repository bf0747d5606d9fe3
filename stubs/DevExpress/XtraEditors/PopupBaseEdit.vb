' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' An editor with a drop-down: its combo button (also Alt+Down or F4, or a click on text that cannot be typed)
' raises QueryPopUp, which may cancel, then shows the control the editor kind makes (a list, calendar, grid
' ...) in a borderless window below the editor and raises Popup. The window closes when it loses focus or
' the editor closes it after a pick.

Namespace DevExpress.XtraEditors

    Public Class PopupBaseEdit
        Inherits Global.DevExpress.XtraEditors.ButtonEdit

        Private _popup As Global.System.Windows.Forms.Form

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
            content.Dock = Global.System.Windows.Forms.DockStyle.Fill
            frame.Controls.Add(content)
            form.Controls.Add(frame)
            Dim size = content.Size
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
            form.Show(FindForm())
            content.Focus()
            RaiseEvent Popup(Me, Global.System.EventArgs.Empty)
        End Sub

        ' Closes the drop-down (the editor has taken any pick already).
        Protected Friend Sub ClosePopup()
            Dim form = _popup
            If form Is Nothing Then Return
            _popup = Nothing
            OnPopupClosed()
            form.Close()
            form.Dispose()
            If InnerTextBox.CanFocus Then InnerTextBox.Focus()
        End Sub

        ' Called when the drop-down closes, before its control goes.
        Protected Overridable Sub OnPopupClosed()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then ClosePopup()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
