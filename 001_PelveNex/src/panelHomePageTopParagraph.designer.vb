<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelHomePageTopParagraph
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HTML1 = New PelveNex.PanelHTMLEditor()
        Me.SuspendLayout()
        '
        'HTML1
        '
        Me.HTML1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HTML1.Location = New System.Drawing.Point(0, 0)
        Me.HTML1.Name = "HTML1"
        Me.HTML1.Size = New System.Drawing.Size(757, 477)
        Me.HTML1.TabIndex = 0
        '
        'panelHomePageTopParagraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.HTML1)
        Me.Name = "panelHomePageTopParagraph"
        Me.Size = New System.Drawing.Size(757, 477)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents HTML1 As PanelHTMLEditor

End Class
