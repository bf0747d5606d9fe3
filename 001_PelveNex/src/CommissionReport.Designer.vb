<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommissionReport
    Inherits PelveNex.StandardReport

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.radDateRange = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ckOnlyWherePaymentReceived = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.radDateRange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOnlyWherePaymentReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'radDateRange
        '
        Me.radDateRange.EditValue = 1
        Me.radDateRange.Location = New System.Drawing.Point(723, 3)
        Me.radDateRange.Name = "radDateRange"
        Me.radDateRange.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Date Booked"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Arrival Date"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Departure Date")})
        Me.radDateRange.Size = New System.Drawing.Size(110, 60)
        Me.radDateRange.TabIndex = 15
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(597, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl1.TabIndex = 16
        Me.LabelControl1.Text = "Date Range"
        '
        'ckOnlyWherePaymentReceived
        '
        Me.ckOnlyWherePaymentReceived.Location = New System.Drawing.Point(596, 68)
        Me.ckOnlyWherePaymentReceived.Name = "ckOnlyWherePaymentReceived"
        Me.ckOnlyWherePaymentReceived.Properties.Caption = "Only where full payment has been received"
        Me.ckOnlyWherePaymentReceived.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckOnlyWherePaymentReceived.Size = New System.Drawing.Size(241, 19)
        Me.ckOnlyWherePaymentReceived.TabIndex = 17
        '
        'CommissionReport
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ckOnlyWherePaymentReceived)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.radDateRange)
        Me.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "CommissionReport"
        Me.ReportTitle = "Commissions Report"
        Me.Size = New System.Drawing.Size(981, 90)
        Me.Controls.SetChildIndex(Me.radDateRange, 0)
        Me.Controls.SetChildIndex(Me.LabelControl1, 0)
        Me.Controls.SetChildIndex(Me.ckOnlyWherePaymentReceived, 0)
        CType(Me.radDateRange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckOnlyWherePaymentReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents radDateRange As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckOnlyWherePaymentReceived As DevExpress.XtraEditors.CheckEdit

End Class
