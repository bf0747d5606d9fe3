' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A text editor with a row of buttons (Properties.Buttons) on its right; a click on one raises the
' repository item's ButtonClick.

Namespace DevExpress.XtraEditors

    Public Class ButtonEdit
        Inherits Global.DevExpress.XtraEditors.TextEdit

        Private ReadOnly _buttonStrip As New Global.System.Windows.Forms.Panel() With {.Dock = Global.System.Windows.Forms.DockStyle.Right, .Width = 0}

        Public Sub New()
            Controls.Add(_buttonStrip)
            _buttonStrip.SendToBack()
            AddHandler InnerTextBox.MouseUp, Sub(s, e) If TextEditorDisabled() AndAlso Not Properties.ReadOnly Then OnTextClicked()
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides Function TextEditorDisabled() As Boolean
            Return Properties.TextEditStyle <> Global.DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        End Function

        ' The buttons shown: Properties.Buttons, or those an editor kind always has.
        Protected Overridable Function ShownButtons() As Global.System.Collections.Generic.List(Of Global.DevExpress.XtraEditors.Controls.EditorButton)
            Return Properties.Buttons.Where(Function(b) b IsNot Nothing AndAlso b.Visible).ToList()
        End Function

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If _buttonStrip Is Nothing Then Return
            For Each c As Global.System.Windows.Forms.Control In _buttonStrip.Controls.Cast(Of Global.System.Windows.Forms.Control)().ToList()
                c.Dispose()
            Next
            Dim width = 0
            For Each eb In ShownButtons()
                Dim b As New Global.System.Windows.Forms.Button() With {
                    .Dock = Global.System.Windows.Forms.DockStyle.Right, .Width = If(eb.Width > 0, eb.Width, 18), .FlatStyle = Global.System.Windows.Forms.FlatStyle.Flat,
                    .TabStop = False, .Text = ButtonText(eb), .Image = eb.Image, .Enabled = eb.Enabled, .Tag = eb, .Padding = Global.System.Windows.Forms.Padding.Empty,
                    .Font = New Global.System.Drawing.Font(Font.FontFamily, Math.Max(6.0F, Font.Size - 1))}
                b.FlatAppearance.BorderSize = 1
                AddHandler b.Click, Sub(s, e) OnEditorButtonClick(DirectCast(DirectCast(s, Global.System.Windows.Forms.Control).Tag, Global.DevExpress.XtraEditors.Controls.EditorButton))
                _buttonStrip.Controls.Add(b)
                width += b.Width
            Next
            _buttonStrip.Width = width
        End Sub

        ''' <summary>
        ''' Predefined kinds are shown here as text characters on flat WinForms buttons: "▼" for
        ''' Combo, "x" for Delete and Clear, and "..." for any other kind. DevExpress instead draws
        ''' each kind's glyph from the current skin. A button whose Width is 0 or less gets a fixed
        ''' 18 pixels here, while DevExpress sizes it automatically.
        ''' </summary>
        Private Shared Function ButtonText(ByVal eb As Global.DevExpress.XtraEditors.Controls.EditorButton) As String
            If Not String.IsNullOrEmpty(eb.Caption) Then Return eb.Caption
            If eb.Image IsNot Nothing Then Return ""
            Select Case eb.Kind
                Case Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo : Return ChrW(&H25BC)
                Case Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Clear : Return "x"
                Case Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph : Return ""
            End Select
            Return "..."
        End Function

        ' A click on one of the buttons: ButtonClick on the repository item.
        Protected Overridable Sub OnEditorButtonClick(ByVal button As Global.DevExpress.XtraEditors.Controls.EditorButton)
            Properties.RaiseButtonClick(Me, New Global.DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(button))
        End Sub

        ' A click on the text when it cannot be typed in.
        Protected Overridable Sub OnTextClicked()
        End Sub
    End Class

End Namespace
