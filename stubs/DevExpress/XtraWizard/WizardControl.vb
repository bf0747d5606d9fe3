' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWizard), built on System.Windows.Forms.
' A wizard: a header with the page's title and description, the selected page, and Back / Next (Finish on a
' CompletionWizardPage) / Cancel buttons. Next raises NextClick (Handled keeps the page), then
' SelectedPageChanging (which may change the target page) and SelectedPageChanged; Back does the same backward
' with PrevClick. Finish and Cancel raise FinishClick and CancelClick and close the form unless handled.

Namespace DevExpress.XtraWizard

    Public Class WizardControl
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Private Const HeaderHeight As Integer = 58
        Private Const FooterHeight As Integer = 44
        Private ReadOnly _header As New Panel() With {.BackColor = SystemColors.Window}
        Private ReadOnly _title As New Label() With {.AutoSize = False, .Location = New Point(12, 8), .Height = 20}
        Private ReadOnly _description As New Label() With {.AutoSize = False, .Location = New Point(24, 30), .Height = 26}
        Private ReadOnly _footer As New Panel()
        Private ReadOnly _back As New Button() With {.Text = "< Back", .Size = New Size(80, 26)}
        Private ReadOnly _next As New Button() With {.Text = "Next >", .Size = New Size(80, 26)}
        Private ReadOnly _cancel As New Button() With {.Text = "Cancel", .Size = New Size(80, 26)}
        Private _selectedPage As BaseWizardPage

        Public Sub New()
            _title.Font = New Font(Font.FontFamily, 10, FontStyle.Bold)
            _header.Controls.Add(_title)
            _header.Controls.Add(_description)
            _footer.Controls.AddRange(New Control() {_back, _next, _cancel})
            Controls.Add(_header)
            Controls.Add(_footer)
            AddHandler _back.Click, Sub(sender, e) GoBack()
            AddHandler _next.Click, Sub(sender, e) GoNext()
            AddHandler _cancel.Click, Sub(sender, e) CancelWizard()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            If _selectedPage Is Nothing AndAlso Pages.Count > 0 Then SelectedPage = Pages(0)
        End Sub

        Public ReadOnly Property Pages As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraWizard.BaseWizardPage)
        ''' <summary>
        ''' TitleImage and WizardStyle are only stored in this stub, while DevExpress draws the
        ''' header image and the Aero look from them.
        ''' </summary>
        Public Property TitleImage As Global.System.Drawing.Image
        Public Property WizardStyle As Global.DevExpress.XtraWizard.WizardStyle
        Public Event NextClick As Global.DevExpress.XtraWizard.WizardCommandButtonClickEventHandler
        Public Event PrevClick As Global.DevExpress.XtraWizard.WizardCommandButtonClickEventHandler
        Public Event FinishClick As Global.DevExpress.XtraWizard.WizardCommandButtonClickEventHandler
        Public Event CancelClick As Global.DevExpress.XtraWizard.WizardCommandButtonClickEventHandler
        Public Event SelectedPageChanged As Global.DevExpress.XtraWizard.WizardPageChangedEventHandler
        Public Event SelectedPageChanging As Global.DevExpress.XtraWizard.WizardPageChangingEventHandler

        ' The page shown; setting it shows that page and raises SelectedPageChanged.
        Public Property SelectedPage As Global.DevExpress.XtraWizard.BaseWizardPage
            Get
                Return _selectedPage
            End Get
            Set(ByVal value As Global.DevExpress.XtraWizard.BaseWizardPage)
                If value Is _selectedPage Then Return
                _selectedPage = value
                For Each page As BaseWizardPage In Pages
                    If page IsNot Nothing Then page.Visible = page Is value
                Next
                UpdateChrome()
                PerformLayout()
                RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs() With {.Page = value})
            End Set
        End Property

        Private Function PageToward(ByVal direction As Direction) As BaseWizardPage
            Dim index As Integer = Pages.IndexOf(_selectedPage) + If(direction = Direction.Forward, 1, -1)
            If index < 0 OrElse index >= Pages.Count Then Return Nothing
            Return Pages(index)
        End Function

        Private Function RaiseButton(ByVal handler As Global.System.Action(Of WizardCommandButtonClickEventArgs)) As Boolean
            Dim e As New WizardCommandButtonClickEventArgs() With {.Page = _selectedPage}
            handler(e)
            Return e.Handled
        End Function

        ' Moves to the page SelectedPageChanging settles on.
        Private Sub MoveTo(ByVal target As BaseWizardPage, ByVal direction As Direction)
            Dim e As New WizardPageChangingEventArgs() With {.PrevPage = _selectedPage, .Page = target, .Direction = direction}
            RaiseEvent SelectedPageChanging(Me, e)
            If e.Page Is Nothing Then Return
            SelectedPage = e.Page
        End Sub

        Friend Sub GoNext()
            If _selectedPage IsNot Nothing AndAlso Not _selectedPage.AllowNext AndAlso Not TypeOf _selectedPage Is CompletionWizardPage Then Return
            If TypeOf _selectedPage Is CompletionWizardPage OrElse PageToward(Direction.Forward) Is Nothing Then
                If RaiseButton(Sub(e) RaiseEvent FinishClick(Me, e)) Then Return
                Dim form = FindForm()
                If form IsNot Nothing Then
                    form.DialogResult = DialogResult.OK
                    form.Close()
                End If
                Return
            End If
            If RaiseButton(Sub(e) RaiseEvent NextClick(Me, e)) Then Return
            Dim target = PageToward(Direction.Forward)
            If target IsNot Nothing Then MoveTo(target, Direction.Forward)
        End Sub

        Friend Sub GoBack()
            If _selectedPage IsNot Nothing AndAlso Not _selectedPage.AllowBack Then Return
            If RaiseButton(Sub(e) RaiseEvent PrevClick(Me, e)) Then Return
            Dim target = PageToward(Direction.Backward)
            If target IsNot Nothing Then MoveTo(target, Direction.Backward)
        End Sub

        Private Sub CancelWizard()
            If RaiseButton(Sub(e) RaiseEvent CancelClick(Me, e)) Then Return
            Dim form = FindForm()
            If form IsNot Nothing Then
                form.DialogResult = DialogResult.Cancel
                form.Close()
            End If
        End Sub

        ' Shows the page's title and description and sets the buttons for it.
        Friend Sub UpdateChrome()
            Dim page = _selectedPage
            _title.Text = If(page Is Nothing, Text, page.Text)
            _description.Text = If(page Is Nothing, "", page.HeaderDescription)
            _back.Enabled = page IsNot Nothing AndAlso page.AllowBack AndAlso Pages.IndexOf(page) > 0
            _next.Enabled = page Is Nothing OrElse page.AllowNext OrElse TypeOf page Is CompletionWizardPage
            _next.Text = If(TypeOf page Is CompletionWizardPage OrElse (page IsNot Nothing AndAlso PageToward(Direction.Forward) Is Nothing), "Finish", "Next >")
            _cancel.Enabled = page Is Nothing OrElse page.AllowCancel
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim page = TryCast(e.Control, BaseWizardPage)
            If page IsNot Nothing Then page.Visible = page Is _selectedPage
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As Global.System.EventArgs)
            MyBase.OnHandleCreated(e)
            If _selectedPage Is Nothing AndAlso Pages.Count > 0 Then SelectedPage = Pages(0)
        End Sub

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim area = ClientRectangle
            _header.SetBounds(0, 0, area.Width, HeaderHeight)
            _title.Width = area.Width - 24
            _description.Width = area.Width - 36
            _footer.SetBounds(0, area.Height - FooterHeight, area.Width, FooterHeight)
            _cancel.Location = New Point(area.Width - 92, 9)
            _next.Location = New Point(area.Width - 182, 9)
            _back.Location = New Point(area.Width - 266, 9)
            For Each page As BaseWizardPage In Pages
                If page IsNot Nothing AndAlso page.Parent Is Me Then page.SetBounds(12, HeaderHeight + 8, Math.Max(0, area.Width - 24), Math.Max(0, area.Height - HeaderHeight - FooterHeight - 16))
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, HeaderHeight, Width, HeaderHeight)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height - FooterHeight, Width, Height - FooterHeight)
        End Sub
    End Class

End Namespace
