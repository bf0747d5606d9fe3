' Loads testimonial HTML from the VS service into a panel-filling editor, and saves it back only
' after the editor reports a change. A flag set by the change event and cleared after a successful
' load or save links the three methods.
Option Explicit On

Public Class PanelWebTestimonials

    'Testimonials
    Private TestimonialChanged As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        HTMLTestimonials.Dock = DockStyle.Fill

    End Sub
    Public Sub GetTestimonials()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim S As String
            S = VS.GetTestimonials(Username, Password, UserID)
            HTMLTestimonials.HtmlEditor.BodyHtml = S
            ' Cleared after the body is set, so any change event raised by loading does not count
            ' as an edit.
            TestimonialChanged = False
        Catch Ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error reading testimonials: " & Ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    Public Sub SaveTestimonials()
        If TestimonialChanged Then
            Me.Cursor = Cursors.WaitCursor
            Try
                ' A missing body becomes an empty string, and every Chr(19) character is stripped
                ' before sending.
                Dim s As String = If(HTMLTestimonials.HtmlEditor.BodyHtml Is Nothing, "", HTMLTestimonials.HtmlEditor.BodyHtml).Replace(Chr(19), "")
                Dim S1 As String = VS.SaveTestimonials(Username, Password, UserID, s)
                ' An empty reply means success. Any other text is shown as the error, and the flag
                ' stays set so a later call retries.
                If S1 = "" Then
                    TestimonialChanged = False
                    Status("Testimonials saved")
                Else
                    MsgBoxDX("Error saving testimonials: " & S1, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch Ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving testimonials: " & Ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub htmlTestimonials_HTMLChanged() Handles HTMLTestimonials.HTMLChanged
        TestimonialChanged = True
    End Sub
End Class
