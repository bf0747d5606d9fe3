<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyOwnerAccountBalances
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnView = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GridExport = New DevExpress.XtraGrid.GridControl()
        Me.GridViewExport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbFromMonth = New DevExpress.XtraScheduler.UI.MonthEdit()
        Me.cmbToMonth = New DevExpress.XtraScheduler.UI.MonthEdit()
        Me.cmbFromYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbToYear = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFromMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbToMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFromYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbToYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(185, 28)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Monthly Owner Account Balances"
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnView.Location = New System.Drawing.Point(987, 0)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(47, 28)
        Me.btnView.TabIndex = 5
        Me.btnView.Text = "View"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(425, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "End"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(200, 7)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Start"
        '
        'GridExport
        '
        Me.GridExport.Location = New System.Drawing.Point(425, 107)
        Me.GridExport.MainView = Me.GridViewExport
        Me.GridExport.Name = "GridExport"
        Me.GridExport.Size = New System.Drawing.Size(317, 161)
        Me.GridExport.TabIndex = 10
        Me.GridExport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewExport})
        '
        'GridViewExport
        '
        Me.GridViewExport.GridControl = Me.GridExport
        Me.GridViewExport.Name = "GridViewExport"
        '
        'cmbFromMonth
        '
        Me.cmbFromMonth.EditValue = 1
        Me.cmbFromMonth.Location = New System.Drawing.Point(230, 4)
        Me.cmbFromMonth.Name = "cmbFromMonth"
        Me.cmbFromMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFromMonth.Size = New System.Drawing.Size(79, 20)
        Me.cmbFromMonth.TabIndex = 12
        '
        'cmbToMonth
        '
        Me.cmbToMonth.EditValue = 12
        Me.cmbToMonth.Location = New System.Drawing.Point(449, 4)
        Me.cmbToMonth.Name = "cmbToMonth"
        Me.cmbToMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbToMonth.Size = New System.Drawing.Size(76, 20)
        Me.cmbToMonth.TabIndex = 13
        '
        'cmbFromYear
        '
        Me.cmbFromYear.Location = New System.Drawing.Point(315, 4)
        Me.cmbFromYear.Name = "cmbFromYear"
        Me.cmbFromYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFromYear.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFromYear.Size = New System.Drawing.Size(46, 20)
        Me.cmbFromYear.TabIndex = 14
        '
        'cmbToYear
        '
        Me.cmbToYear.Location = New System.Drawing.Point(531, 4)
        Me.cmbToYear.Name = "cmbToYear"
        Me.cmbToYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbToYear.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbToYear.Size = New System.Drawing.Size(50, 20)
        Me.cmbToYear.TabIndex = 15
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Appearance.Options.UseBackColor = True
        '
        'MonthlyOwnerAccountBalances
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.cmbToYear)
        Me.Controls.Add(Me.cmbFromYear)
        Me.Controls.Add(Me.cmbToMonth)
        Me.Controls.Add(Me.cmbFromMonth)
        Me.Controls.Add(Me.GridExport)
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "MonthlyOwnerAccountBalances"
        Me.Size = New System.Drawing.Size(1034, 28)
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFromMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbToMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFromYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbToYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridExport As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewExport As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbFromMonth As DevExpress.XtraScheduler.UI.MonthEdit
    Friend WithEvents cmbToMonth As DevExpress.XtraScheduler.UI.MonthEdit
    Friend WithEvents cmbFromYear As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbToYear As DevExpress.XtraEditors.ComboBoxEdit

End Class
