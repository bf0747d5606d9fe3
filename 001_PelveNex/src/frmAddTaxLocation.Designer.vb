<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTaxLocation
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
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSalesTax = New DevExpress.XtraEditors.LabelControl()
        Me.lblTouristTax = New DevExpress.XtraEditors.LabelControl()
        Me.txtLocation = New DevExpress.XtraEditors.TextEdit()
        Me.txtSalesTax = New DevExpress.XtraEditors.TextEdit()
        Me.lblPercent1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPercent2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTouristTax = New DevExpress.XtraEditors.TextEdit()
        Me.lblPercent3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOtherTax = New DevExpress.XtraEditors.TextEdit()
        Me.lblOtherTax = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTouristTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOtherTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAdd
        '
        Me.btnAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAdd.Location = New System.Drawing.Point(408, 259)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(70, 26)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "Add"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(332, 259)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 26)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(185, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(296, 21)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Enter new tax region and tax amounts. "
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(185, 65)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Tax region name"
        '
        'lblSalesTax
        '
        Me.lblSalesTax.Location = New System.Drawing.Point(183, 124)
        Me.lblSalesTax.Name = "lblSalesTax"
        Me.lblSalesTax.Size = New System.Drawing.Size(44, 13)
        Me.lblSalesTax.TabIndex = 4
        Me.lblSalesTax.Text = "Sales tax"
        '
        'lblTouristTax
        '
        Me.lblTouristTax.Location = New System.Drawing.Point(183, 182)
        Me.lblTouristTax.Name = "lblTouristTax"
        Me.lblTouristTax.Size = New System.Drawing.Size(54, 13)
        Me.lblTouristTax.TabIndex = 5
        Me.lblTouristTax.Text = "Tourist Tax"
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(183, 84)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Properties.MaxLength = 50
        Me.txtLocation.Size = New System.Drawing.Size(293, 20)
        Me.txtLocation.TabIndex = 0
        '
        'txtSalesTax
        '
        Me.txtSalesTax.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSalesTax.Location = New System.Drawing.Point(183, 143)
        Me.txtSalesTax.Name = "txtSalesTax"
        Me.txtSalesTax.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSalesTax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSalesTax.Properties.EditFormat.FormatString = "d"
        Me.txtSalesTax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSalesTax.Size = New System.Drawing.Size(79, 20)
        Me.txtSalesTax.TabIndex = 1
        '
        'lblPercent1
        '
        Me.lblPercent1.Location = New System.Drawing.Point(268, 146)
        Me.lblPercent1.Name = "lblPercent1"
        Me.lblPercent1.Size = New System.Drawing.Size(11, 13)
        Me.lblPercent1.TabIndex = 8
        Me.lblPercent1.Text = "%"
        '
        'lblPercent2
        '
        Me.lblPercent2.Location = New System.Drawing.Point(268, 204)
        Me.lblPercent2.Name = "lblPercent2"
        Me.lblPercent2.Size = New System.Drawing.Size(11, 13)
        Me.lblPercent2.TabIndex = 10
        Me.lblPercent2.Text = "%"
        '
        'txtTouristTax
        '
        Me.txtTouristTax.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTouristTax.Location = New System.Drawing.Point(183, 201)
        Me.txtTouristTax.Name = "txtTouristTax"
        Me.txtTouristTax.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTouristTax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTouristTax.Properties.EditFormat.FormatString = "d"
        Me.txtTouristTax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTouristTax.Size = New System.Drawing.Size(79, 20)
        Me.txtTouristTax.TabIndex = 2
        '
        'lblPercent3
        '
        Me.lblPercent3.Location = New System.Drawing.Point(417, 204)
        Me.lblPercent3.Name = "lblPercent3"
        Me.lblPercent3.Size = New System.Drawing.Size(11, 13)
        Me.lblPercent3.TabIndex = 13
        Me.lblPercent3.Text = "%"
        '
        'txtOtherTax
        '
        Me.txtOtherTax.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOtherTax.Location = New System.Drawing.Point(332, 201)
        Me.txtOtherTax.Name = "txtOtherTax"
        Me.txtOtherTax.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOtherTax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOtherTax.Properties.EditFormat.FormatString = "d"
        Me.txtOtherTax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOtherTax.Size = New System.Drawing.Size(79, 20)
        Me.txtOtherTax.TabIndex = 11
        '
        'lblOtherTax
        '
        Me.lblOtherTax.Location = New System.Drawing.Point(332, 182)
        Me.lblOtherTax.Name = "lblOtherTax"
        Me.lblOtherTax.Size = New System.Drawing.Size(49, 13)
        Me.lblOtherTax.TabIndex = 12
        Me.lblOtherTax.Text = "Other Tax"
        '
        'frmAddTaxLocation
        '
        Me.AcceptButton = Me.btnAdd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = My.Resources.Resources.DialogBox
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(493, 297)
        Me.Controls.Add(Me.lblPercent3)
        Me.Controls.Add(Me.txtOtherTax)
        Me.Controls.Add(Me.lblOtherTax)
        Me.Controls.Add(Me.lblPercent2)
        Me.Controls.Add(Me.txtTouristTax)
        Me.Controls.Add(Me.lblPercent1)
        Me.Controls.Add(Me.txtSalesTax)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.lblTouristTax)
        Me.Controls.Add(Me.lblSalesTax)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddTaxLocation"
        Me.ShowInTaskbar = False
        Me.Text = "Add Tax Location"
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTouristTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOtherTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSalesTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTouristTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLocation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSalesTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPercent1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPercent2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTouristTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPercent3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOtherTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOtherTax As DevExpress.XtraEditors.LabelControl

End Class
