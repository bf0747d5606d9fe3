<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuickCurrencyConvert
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.btnConvert = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.txtQuickConvertFromResult = New DevExpress.XtraEditors.TextEdit()
        Me.txtQuickConvertFrom = New DevExpress.XtraEditors.TextEdit()
        Me.gleQuickConvertTo = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleQuickConvertFrom = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtQuickConvertFromResult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuickConvertFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleQuickConvertTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleQuickConvertFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnConvert
        '
        Me.btnConvert.Image = My.Resources.Resources.IcoCurrencySymbol16px
        Me.btnConvert.Location = New System.Drawing.Point(402, 162)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(82, 24)
        Me.btnConvert.TabIndex = 0
        Me.btnConvert.Text = "Calculate"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = My.Resources.Resources.navCancel16
        Me.btnCancel.Location = New System.Drawing.Point(308, 162)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(71, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Close"
        '
        'LabelControl40
        '
        Me.LabelControl40.Location = New System.Drawing.Point(228, 115)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl40.TabIndex = 21
        Me.LabelControl40.Text = "Amount"
        '
        'txtQuickConvertFromResult
        '
        Me.txtQuickConvertFromResult.Location = New System.Drawing.Point(402, 112)
        Me.txtQuickConvertFromResult.Name = "txtQuickConvertFromResult"
        Me.txtQuickConvertFromResult.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuickConvertFromResult.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQuickConvertFromResult.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtQuickConvertFromResult.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtQuickConvertFromResult.Properties.ReadOnly = True
        Me.txtQuickConvertFromResult.Size = New System.Drawing.Size(82, 20)
        Me.txtQuickConvertFromResult.TabIndex = 20
        '
        'txtQuickConvertFrom
        '
        Me.txtQuickConvertFrom.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtQuickConvertFrom.Location = New System.Drawing.Point(271, 112)
        Me.txtQuickConvertFrom.Name = "txtQuickConvertFrom"
        Me.txtQuickConvertFrom.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuickConvertFrom.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQuickConvertFrom.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtQuickConvertFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtQuickConvertFrom.Properties.Mask.EditMask = "f2"
        Me.txtQuickConvertFrom.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtQuickConvertFrom.Size = New System.Drawing.Size(82, 20)
        Me.txtQuickConvertFrom.TabIndex = 17
        '
        'gleQuickConvertTo
        '
        Me.gleQuickConvertTo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "QuickCurrencyConvertTo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gleQuickConvertTo.EditValue = My.MySettings.Default.QuickCurrencyConvertTo
        Me.gleQuickConvertTo.Location = New System.Drawing.Point(359, 68)
        Me.gleQuickConvertTo.Name = "gleQuickConvertTo"
        Me.gleQuickConvertTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleQuickConvertTo.Properties.DisplayMember = "Name"
        Me.gleQuickConvertTo.Properties.ValueMember = "Code"
        Me.gleQuickConvertTo.Properties.View = Me.GridView3
        Me.gleQuickConvertTo.Size = New System.Drawing.Size(125, 20)
        Me.gleQuickConvertTo.TabIndex = 16
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView3.OptionsView.EnableAppearanceOddRow = True
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Code"
        Me.GridColumn1.FieldName = "Code"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 50
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Name"
        Me.GridColumn2.FieldName = "Name"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 350
        '
        'gleQuickConvertFrom
        '
        Me.gleQuickConvertFrom.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "QuickCurrencyConvertFrom", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gleQuickConvertFrom.EditValue = My.MySettings.Default.QuickCurrencyConvertFrom
        Me.gleQuickConvertFrom.Location = New System.Drawing.Point(228, 68)
        Me.gleQuickConvertFrom.Name = "gleQuickConvertFrom"
        Me.gleQuickConvertFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleQuickConvertFrom.Properties.DisplayMember = "Name"
        Me.gleQuickConvertFrom.Properties.ValueMember = "Code"
        Me.gleQuickConvertFrom.Properties.View = Me.GridView4
        Me.gleQuickConvertFrom.Size = New System.Drawing.Size(125, 20)
        Me.gleQuickConvertFrom.TabIndex = 15
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4})
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView4.OptionsView.EnableAppearanceOddRow = True
        Me.GridView4.OptionsView.ShowAutoFilterRow = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.OptionsView.ShowIndicator = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Code"
        Me.GridColumn3.FieldName = "Code"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 50
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Name"
        Me.GridColumn4.FieldName = "Name"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 350
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Location = New System.Drawing.Point(228, 37)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = "Convert From"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Location = New System.Drawing.Point(359, 37)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl2.TabIndex = 12
        Me.LabelControl2.Text = "Convert To"
        '
        'frmQuickCurrencyConvert
        '
        Me.AcceptButton = Me.btnConvert
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = My.Resources.Resources.DialogBox
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(497, 210)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl40)
        Me.Controls.Add(Me.txtQuickConvertFromResult)
        Me.Controls.Add(Me.txtQuickConvertFrom)
        Me.Controls.Add(Me.gleQuickConvertTo)
        Me.Controls.Add(Me.gleQuickConvertFrom)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnConvert)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmQuickCurrencyConvert"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Convert Currency"
        CType(Me.txtQuickConvertFromResult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuickConvertFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleQuickConvertTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleQuickConvertFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnConvert As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtQuickConvertFromResult As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtQuickConvertFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gleQuickConvertTo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gleQuickConvertFrom As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
