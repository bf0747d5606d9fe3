<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelRichTextEditor
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.RE = New DevExpress.XtraRichEdit.RichEditControl()
        Me.SuspendLayout()
        '
        'RE
        '
        Me.RE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RE.Location = New System.Drawing.Point(0, 0)
        Me.RE.Name = "RE"
        Me.RE.Options.DocumentSaveOptions.CurrentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
        Me.RE.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
        Me.RE.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.RE.Options.MailMerge.KeepLastParagraph = False
        Me.RE.Size = New System.Drawing.Size(579, 366)
        Me.RE.TabIndex = 0
        '
        'panelRichTextEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RE)
        Me.Name = "panelRichTextEditor"
        Me.Size = New System.Drawing.Size(579, 366)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RE As DevExpress.XtraRichEdit.RichEditControl

End Class
