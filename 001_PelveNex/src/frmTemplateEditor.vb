' Loads one email template from the web service by ID and shows it in one of two editors: the rich
' editor RE1 in advanced mode, or HTML1 otherwise. Setting TemplateID fetches at once and reads
' AdvancedMode, so AdvancedMode must be set before TemplateID. Unsaved edits are tracked per mode,
' through RE1's Modified flag or IsDirty. They are sent back by SaveTemplate, or after a prompt
' when the form closes.
Imports PelveNex.CylavioWS

Public Class frmTemplateEditor

    Private _TemplateID As Integer
    Private _AdvancedMode As Boolean
    Private _TemplateCategory As Integer
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If General.eUser.MC = False Then
            ' Rename category
            navGuestOwnerBooking.Caption = "Guest Confirmation"
            'hide certain categories
            navQuoteEmail.Visible = False
            navGuestEmails.Visible = False
            navOwnerEmail.Visible = False
        End If
        lblOwnerPaymentURL.Visible = General.eUser.RentalExchangeEnabled()
    End Sub

    ''' <summary>
    ''' The setter calls GetTemplate right away, so each assignment makes a server round trip, even
    ''' when the value is unchanged.
    ''' </summary>
    Public Property TemplateID As Integer
        Set(value As Integer)
            _TemplateID = value
            GetTemplate()
        End Set
        Get
            Return _TemplateID
        End Get
    End Property

    ''' <summary>
    ''' Only one editor is visible and docked at a time. In simple mode the HTML editor's image
    ''' button is hidden as well.
    ''' </summary>
    Public Property AdvancedMode() As Boolean
        Set(value As Boolean)
            _AdvancedMode = value
            If AdvancedMode Then
                RE1.Visible = True
                RE1.Dock = DockStyle.Fill
                HTML1.Visible = False
            Else
                RE1.Visible = False
                HTML1.AddImage.Visible = False
                HTML1.Visible = True
                HTML1.Dock = DockStyle.Fill
            End If
        End Set
        Get
            Return _AdvancedMode
        End Get
    End Property

    Public Property TemplateCategory() As Integer
        Set(value As Integer)
            _TemplateCategory = value
        End Set
        Get
            Return _TemplateCategory
        End Get
    End Property

    ''' <summary>
    ''' Load the template from the server into the RichTextEdit Control
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetTemplate()
        Me.Cursor = Cursors.WaitCursor
        General.ShowPleaseWait("Loading Data")
        ' The result supplies the window title, the category and the HTML body.
        Dim res As GetEmailTemplateHTMLResult = VS.GetEmailTemplateHTML(General.Username, General.Password, General.UserID, TemplateID)
        Me.Text = "Editing Template: " & res.TemplateName
        TemplateCategory = res.TemplateCategory
        If AdvancedMode Then
            RE1.RE.HtmlText = res.TemplateHTML
            ' Clearing Modified stops the freshly loaded text from counting as an unsaved edit.
            RE1.RE.Modified = False
        Else
            'Put the template in the HTML editor
            HTML1.HtmlEditor.DocumentHtml = res.TemplateHTML
        End If
        ' Runs after TemplateCategory is set, because the nav groups it expands depend on that
        ' value.
        ExpandNavBar()
        General.HidePleaseWait()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Save the template to the server
    ''' </summary>
    ''' <remarks></remarks>
    Public Function SaveTemplate() As String
        ' In demo mode nothing is sent and an empty string is returned, as when there is nothing
        ' to save.
        If General.DemoMode Then
            Return ""
        End If
        ' In VB, And binds tighter than Or, so this reads (advanced and RE1 modified) or (simple
        ' and IsDirty). The result is the server's string, or empty when nothing changed.
        If AdvancedMode = True And RE1.RE.Modified Or AdvancedMode = False And IsDirty = True Then
            Me.Cursor = Cursors.WaitCursor
            Dim res As String
            res = VS.SaveEmailTemplateHTML(General.Username, General.Password, General.UserID, TemplateID, If(AdvancedMode, RE1.RE.HtmlText, HTML1.HtmlEditor.DocumentHtml))
            Me.Cursor = Cursors.Default
            Return res
        Else
            Return ""
        End If
    End Function

    Private Sub frmTemplateEditor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If AdvancedMode = True And RE1.RE.Modified Or AdvancedMode = False And IsDirty = True Then
            ' Yes saves and then closes, and the save result is ignored. Cancel keeps the form
            ' open.
            Select Case General.MsgBoxDX("There are unsaved changes. Do you want to save the changes?", "Save changes?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    ' go and do the save
                    SaveTemplate()
                    e.Cancel = False
                Case DialogResult.No
                    ' simply close the form without saving
                    e.Cancel = False
                Case DialogResult.Cancel
                    ' don't close the form
                    e.Cancel = True
            End Select
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Expand the appropriate navbar tokens for the type of template selected
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExpandNavBar()
        ' Each group is expanded only for its own categories, and all others collapse. For
        ' example, category 3 opens the owner group, while category 4 opens none.
        navOwnerEmail.Expanded = TemplateCategory = 1 Or TemplateCategory = 3
        navGuestEmails.Expanded = TemplateCategory = 5 Or TemplateCategory = 6
        navQuoteEmail.Expanded = TemplateCategory = 7
        navGuestOwnerBooking.Expanded = TemplateCategory = 10 Or TemplateCategory = 11
        navBalanceDueEmails.Expanded = TemplateCategory = 12
    End Sub

    ''' <summary>
    ''' Set only by HTML1 changes in simple mode. Advanced mode relies on RE1.RE.Modified instead.
    ''' </summary>
    Dim IsDirty As Boolean = False
    Private Sub HTML1_HTMLChanged() Handles HTML1.HTMLChanged
        If Not AdvancedMode Then
            IsDirty = True
        End If
    End Sub

    Private Sub NavBarGroupControlContainer4_Click(sender As Object, e As EventArgs) Handles NavBarGroupControlContainer4.Click

    End Sub
End Class
