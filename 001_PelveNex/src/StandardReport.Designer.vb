<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StandardReport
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
        Me.lblStartDateTitle = New DevExpress.XtraEditors.LabelControl()
        Me.dteStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblEndDateTitle = New DevExpress.XtraEditors.LabelControl()
        Me.dteEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnView = New DevExpress.XtraEditors.SimpleButton()
        Me.lblReportTitle = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dteStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStartDateTitle
        '
        Me.lblStartDateTitle.Location = New System.Drawing.Point(174, 8)
        Me.lblStartDateTitle.Name = "lblStartDateTitle"
        Me.lblStartDateTitle.Size = New System.Drawing.Size(50, 13)
        Me.lblStartDateTitle.TabIndex = 14
        Me.lblStartDateTitle.Text = "Start Date"
        '
        'dteStartDate
        '
        Me.dteStartDate.EditValue = Nothing
        Me.dteStartDate.Location = New System.Drawing.Point(230, 4)
        Me.dteStartDate.Name = "dteStartDate"
        Me.dteStartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStartDate.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteStartDate.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.dteStartDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteStartDate.Size = New System.Drawing.Size(132, 20)
        Me.dteStartDate.TabIndex = 13
        '
        'lblEndDateTitle
        '
        Me.lblEndDateTitle.Location = New System.Drawing.Point(399, 8)
        Me.lblEndDateTitle.Name = "lblEndDateTitle"
        Me.lblEndDateTitle.Size = New System.Drawing.Size(44, 13)
        Me.lblEndDateTitle.TabIndex = 12
        Me.lblEndDateTitle.Text = "End Date"
        '
        'dteEndDate
        '
        Me.dteEndDate.EditValue = Nothing
        Me.dteEndDate.Location = New System.Drawing.Point(449, 4)
        Me.dteEndDate.Name = "dteEndDate"
        Me.dteEndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEndDate.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteEndDate.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.dteEndDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteEndDate.Size = New System.Drawing.Size(132, 20)
        Me.dteEndDate.TabIndex = 10
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnView.Location = New System.Drawing.Point(809, 0)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(47, 28)
        Me.btnView.TabIndex = 11
        Me.btnView.Text = "View"
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblReportTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblReportTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblReportTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.lblReportTitle.Size = New System.Drawing.Size(168, 28)
        Me.lblReportTitle.TabIndex = 9
        Me.lblReportTitle.Text = "Report Title"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Appearance.Options.UseBackColor = True
        '
        'StandardReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.lblStartDateTitle)
        Me.Controls.Add(Me.dteStartDate)
        Me.Controls.Add(Me.lblEndDateTitle)
        Me.Controls.Add(Me.dteEndDate)
        Me.Controls.Add(Me.lblReportTitle)
        Me.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "StandardReport"
        Me.Size = New System.Drawing.Size(856, 28)
        CType(Me.dteStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dteStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEndDateTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblReportTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStartDateTitle As DevExpress.XtraEditors.LabelControl


End Class
