' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Alerter), built on System.Windows.Forms.
' Show opens a small notification window at the bottom right of the screen with the caption, the text (simple
' markup such as <br> and <b> is turned to plain lines) and an optional image; clicking it raises AlertClick,
' and it closes itself after AutoFormDelay milliseconds.

Namespace DevExpress.XtraBars.Alerter

    Public Class AlertControl
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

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

        ''' <summary>
        ''' Ignored here, since Show always strips markup through PlainText, whereas DevExpress
        ''' draws the HTML tags when this is True.
        ''' </summary>
        Public Property AllowHtmlText As Boolean = True
        Public ReadOnly Property AppearanceText As New Global.DevExpress.Utils.AppearanceObject()
        Public Property AutoFormDelay As Integer = 7000
        Public Event AlertClick As Global.DevExpress.XtraBars.Alerter.AlertClickEventHandler

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String)
            Show(owner, caption, text, "", Nothing)
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String, ByVal hotTrackedText As String)
            Show(owner, caption, text, hotTrackedText, Nothing)
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String, ByVal hotTrackedText As String, ByVal image As Image)
            Dim window As New Form() With {
                .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True,
                .StartPosition = FormStartPosition.Manual, .Text = "", .ControlBox = True, .BackColor = SystemColors.Info,
                .ClientSize = New Size(320, 110)}
            Dim picture As New PictureBox() With {.Image = image, .SizeMode = PictureBoxSizeMode.Zoom, .Bounds = New Rectangle(8, 8, 32, 32), .Visible = image IsNot Nothing}
            Dim left As Integer = If(image Is Nothing, 8, 48)
            Dim title As New Label() With {.Text = caption, .Font = New Font(window.Font, FontStyle.Bold), .AutoSize = False, .Bounds = New Rectangle(left, 8, 312 - left, 18)}
            Dim body As New Label() With {.Text = PlainText(text), .AutoSize = False, .Bounds = New Rectangle(left, 28, 312 - left, 78)}
            ' The hot-tracked text is only appended as one more plain line of the body, with no
            ' separate link of its own.
            If hotTrackedText <> "" Then body.Text &= Environment.NewLine & PlainText(hotTrackedText)
            window.Controls.AddRange(New Control() {picture, title, body})
            Dim clicked As EventHandler =
                Sub(sender, e)
                    Dim args As New AlertClickEventArgs()
                    args.Info.Caption = caption
                    RaiseEvent AlertClick(Me, args)
                    window.Close()
                End Sub
            For Each part As Control In window.Controls
                AddHandler part.Click, clicked
                part.Cursor = Cursors.Hand
            Next
            AddHandler window.Click, clicked
            Dim area = If(owner IsNot Nothing, Screen.FromControl(owner), Screen.PrimaryScreen).WorkingArea
            ' Every alert is placed at the same corner spot, so several shown at once overlap,
            ' unlike DevExpress, which stacks them.
            window.Location = New Point(area.Right - window.Width - 8, area.Bottom - window.Height - 8)
            If AutoFormDelay > 0 Then
                Dim timer As New Timer() With {.Interval = AutoFormDelay}
                AddHandler timer.Tick, Sub(sender, e)
                                           timer.Dispose()
                                           If Not window.IsDisposed Then window.Close()
                                       End Sub
                AddHandler window.FormClosed, Sub(sender, e) timer.Dispose()
                timer.Start()
            End If
            window.Show()
        End Sub

        ' The text without markup tags; <br> becomes a new line.
        Private Shared Function PlainText(ByVal text As String) As String
            If text Is Nothing Then Return ""
            Dim lines = Global.System.Text.RegularExpressions.Regex.Replace(text, "<br\s*/?>", Environment.NewLine, Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Return Global.System.Text.RegularExpressions.Regex.Replace(lines, "</?[a-zA-Z][^>]*>", "").Trim()
        End Function
    End Class

End Namespace
