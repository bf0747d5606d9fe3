<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUploadInvoice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUploadInvoice))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSelectFile = New DevExpress.XtraEditors.SimpleButton()
        Me.btnScan = New DevExpress.XtraEditors.SimpleButton()
        Me.txtFile = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInvoiceNumber = New DevExpress.XtraEditors.LabelControl()
        Me.lblProperty = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.txtFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(183, 21)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Invoice Number:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(183, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Property:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(183, 96)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(378, 60)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = resources.GetString("LabelControl3.Text")
        '
        'btnSelectFile
        '
        Me.btnSelectFile.Location = New System.Drawing.Point(328, 162)
        Me.btnSelectFile.Name = "btnSelectFile"
        Me.btnSelectFile.Size = New System.Drawing.Size(140, 20)
        ToolTipTitleItem1.Text = "Browse you PC for a file"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Select a JPG file for the invoice, from your local PC"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnSelectFile.SuperTip = SuperToolTip1
        Me.btnSelectFile.TabIndex = 5
        Me.btnSelectFile.Text = "Browse for existing file"
        '
        'btnScan
        '
        Me.btnScan.Location = New System.Drawing.Point(328, 198)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Size = New System.Drawing.Size(140, 20)
        ToolTipTitleItem2.Text = "Scan from Scanner"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Use a scanner to scan your receipt or invoice directly in to Cylavio Property Mana" & _
    "ger."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnScan.SuperTip = SuperToolTip2
        Me.btnScan.TabIndex = 7
        Me.btnScan.Text = "Scan from scanner"
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(233, 318)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Properties.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(69, 20)
        Me.txtFile.TabIndex = 9
        Me.txtFile.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(182, 258)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(378, 35)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "Once you have selected your Invoice file to upload, click the 'Upload' button bel" & _
    "ow, or click 'Cancel' to cancel."
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(473, 321)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 26)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(284, 21)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(72, 13)
        Me.lblInvoiceNumber.TabIndex = 13
        Me.lblInvoiceNumber.Text = "InvoiceNumber"
        '
        'lblProperty
        '
        Me.lblProperty.Location = New System.Drawing.Point(284, 53)
        Me.lblProperty.Name = "lblProperty"
        Me.lblProperty.Size = New System.Drawing.Size(42, 13)
        Me.lblProperty.TabIndex = 14
        Me.lblProperty.Text = "Property"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "jpg"
        Me.OpenFileDialog1.Filter = "JPG Files|*.jpg|PDF Files|*.pdf"
        Me.OpenFileDialog1.Title = "Enter Invoice / Receipt JPG file to upload"
        '
        'frmUploadInvoice
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = My.Resources.Resources.DialogBox1
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(561, 359)
        Me.Controls.Add(Me.lblProperty)
        Me.Controls.Add(Me.lblInvoiceNumber)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.btnScan)
        Me.Controls.Add(Me.btnSelectFile)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUploadInvoice"
        Me.Text = "Upload Invoice / Receipt"
        CType(Me.txtFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSelectFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnScan As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtFile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInvoiceNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProperty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
