<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelWebTestimonials
    Inherits DevExpress.XtraEditors.XtraUserControl


    '''<summary>
    '''Clean up any resources being used.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HTMLTestimonials = New PelveNex.PanelHTMLEditor()
        Me.SuspendLayout()
        '
        'HTMLTestimonials
        '
        Me.HTMLTestimonials.Location = New System.Drawing.Point(140, 46)
        Me.HTMLTestimonials.Name = "HTMLTestimonials"
        Me.HTMLTestimonials.Size = New System.Drawing.Size(680, 503)
        Me.HTMLTestimonials.TabIndex = 0
        '
        'PanelWebTestimonials
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.HTMLTestimonials)
        Me.Name = "PanelWebTestimonials"
        Me.Size = New System.Drawing.Size(1011, 748)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HTMLTestimonials As PanelHTMLEditor

End Class
