<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelPropertyCommunityDescription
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
        Me.HTMLEditor = New PelveNex.PanelHTMLEditor()
        Me.SuspendLayout()
        '
        'HTMLEditor
        '
        Me.HTMLEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HTMLEditor.Location = New System.Drawing.Point(0, 0)
        Me.HTMLEditor.Name = "HTMLEditor"
        Me.HTMLEditor.Size = New System.Drawing.Size(843, 574)
        Me.HTMLEditor.TabIndex = 2
        '
        'panelPropertyCommunityDescription
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.HTMLEditor)
        Me.Name = "panelPropertyCommunityDescription"
        Me.Size = New System.Drawing.Size(843, 574)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HTMLEditor As PelveNex.PanelHTMLEditor

End Class
