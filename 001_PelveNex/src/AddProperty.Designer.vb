<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddProperty
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPropertyName = New System.Windows.Forms.TextBox()
        Me.radRentalHome = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.radForSale = New System.Windows.Forms.RadioButton()
        Me.txtAskingPrice = New System.Windows.Forms.TextBox()
        Me.lblAskingPrice = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbBedrooms = New System.Windows.Forms.ComboBox()
        Me.cmbBathrooms = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFloorArea = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.UserEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmbSleeps = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.linkCreateAccount = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UserEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(335, 222)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(185, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Enter a descriptive name for this property"
        '
        'txtPropertyName
        '
        Me.txtPropertyName.Location = New System.Drawing.Point(187, 89)
        Me.txtPropertyName.MaxLength = 50
        Me.txtPropertyName.Name = "txtPropertyName"
        Me.txtPropertyName.Size = New System.Drawing.Size(291, 20)
        Me.txtPropertyName.TabIndex = 2
        '
        'radRentalHome
        '
        Me.radRentalHome.AutoSize = True
        Me.radRentalHome.BackColor = System.Drawing.Color.Transparent
        Me.radRentalHome.Checked = True
        Me.radRentalHome.Location = New System.Drawing.Point(534, 192)
        Me.radRentalHome.Name = "radRentalHome"
        Me.radRentalHome.Size = New System.Drawing.Size(163, 17)
        Me.radRentalHome.TabIndex = 1
        Me.radRentalHome.TabStop = True
        Me.radRentalHome.Text = "This property is a rental home"
        Me.radRentalHome.UseVisualStyleBackColor = False
        Me.radRentalHome.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(554, 223)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "or"
        Me.Label2.Visible = False
        '
        'radForSale
        '
        Me.radForSale.AutoSize = True
        Me.radForSale.BackColor = System.Drawing.Color.Transparent
        Me.radForSale.Location = New System.Drawing.Point(532, 245)
        Me.radForSale.Name = "radForSale"
        Me.radForSale.Size = New System.Drawing.Size(133, 17)
        Me.radForSale.TabIndex = 2
        Me.radForSale.Text = "This property is for sale"
        Me.radForSale.UseVisualStyleBackColor = False
        Me.radForSale.Visible = False
        '
        'txtAskingPrice
        '
        Me.txtAskingPrice.Location = New System.Drawing.Point(626, 276)
        Me.txtAskingPrice.MaxLength = 30
        Me.txtAskingPrice.Name = "txtAskingPrice"
        Me.txtAskingPrice.Size = New System.Drawing.Size(67, 20)
        Me.txtAskingPrice.TabIndex = 5
        Me.txtAskingPrice.Text = "0"
        Me.txtAskingPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAskingPrice.Visible = False
        '
        'lblAskingPrice
        '
        Me.lblAskingPrice.AutoSize = True
        Me.lblAskingPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblAskingPrice.Location = New System.Drawing.Point(554, 278)
        Me.lblAskingPrice.Name = "lblAskingPrice"
        Me.lblAskingPrice.Size = New System.Drawing.Size(66, 13)
        Me.lblAskingPrice.TabIndex = 6
        Me.lblAskingPrice.Text = "Asking Price"
        Me.lblAskingPrice.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(183, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Bedrooms"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(183, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Bathrooms"
        '
        'cmbBedrooms
        '
        Me.cmbBedrooms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBedrooms.FormattingEnabled = True
        Me.cmbBedrooms.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmbBedrooms.Location = New System.Drawing.Point(244, 170)
        Me.cmbBedrooms.Name = "cmbBedrooms"
        Me.cmbBedrooms.Size = New System.Drawing.Size(50, 21)
        Me.cmbBedrooms.TabIndex = 3
        '
        'cmbBathrooms
        '
        Me.cmbBathrooms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBathrooms.FormattingEnabled = True
        Me.cmbBathrooms.Items.AddRange(New Object() {"1", "1.5", "2", "2.5", "3", "3.5", "4", "4.5", "5", "5.5", "6", "6.5", "7", "7.5", "8", "8.5"})
        Me.cmbBathrooms.Location = New System.Drawing.Point(244, 197)
        Me.cmbBathrooms.Name = "cmbBathrooms"
        Me.cmbBathrooms.Size = New System.Drawing.Size(50, 21)
        Me.cmbBathrooms.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(529, 159)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Floor Area"
        Me.Label5.Visible = False
        '
        'txtFloorArea
        '
        Me.txtFloorArea.Location = New System.Drawing.Point(590, 156)
        Me.txtFloorArea.MaxLength = 30
        Me.txtFloorArea.Name = "txtFloorArea"
        Me.txtFloorArea.Size = New System.Drawing.Size(48, 20)
        Me.txtFloorArea.TabIndex = 14
        Me.txtFloorArea.Text = "0"
        Me.txtFloorArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFloorArea.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(183, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(295, 21)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "The detail below can be changed at any time in the future"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(185, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Add property for which owner"
        '
        'UserEdit
        '
        Me.UserEdit.Location = New System.Drawing.Point(188, 29)
        Me.UserEdit.Name = "UserEdit"
        Me.UserEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UserEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.UserEdit.Properties.NullText = "Select Owner"
        Me.UserEdit.Size = New System.Drawing.Size(290, 20)
        Me.UserEdit.TabIndex = 1
        '
        'cmbSleeps
        '
        Me.cmbSleeps.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSleeps.FormattingEnabled = True
        Me.cmbSleeps.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbSleeps.Location = New System.Drawing.Point(394, 170)
        Me.cmbSleeps.Name = "cmbSleeps"
        Me.cmbSleeps.Size = New System.Drawing.Size(48, 21)
        Me.cmbSleeps.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(333, 173)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Sleeps"
        '
        'linkCreateAccount
        '
        Me.linkCreateAccount.AutoSize = True
        Me.linkCreateAccount.BackColor = System.Drawing.Color.Transparent
        Me.linkCreateAccount.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.linkCreateAccount.ForeColor = System.Drawing.Color.White
        Me.linkCreateAccount.LinkColor = System.Drawing.SystemColors.HotTrack
        Me.linkCreateAccount.Location = New System.Drawing.Point(388, 13)
        Me.linkCreateAccount.Name = "linkCreateAccount"
        Me.linkCreateAccount.Size = New System.Drawing.Size(93, 13)
        Me.linkCreateAccount.TabIndex = 0
        Me.linkCreateAccount.TabStop = True
        Me.linkCreateAccount.Text = "Create new owner"
        '
        'AddProperty
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.DialogBox
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(493, 263)
        Me.Controls.Add(Me.linkCreateAccount)
        Me.Controls.Add(Me.cmbSleeps)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.UserEdit)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtFloorArea)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbBathrooms)
        Me.Controls.Add(Me.cmbBedrooms)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblAskingPrice)
        Me.Controls.Add(Me.txtAskingPrice)
        Me.Controls.Add(Me.radForSale)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.radRentalHome)
        Me.Controls.Add(Me.txtPropertyName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddProperty"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Property"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.UserEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPropertyName As System.Windows.Forms.TextBox
    Friend WithEvents radRentalHome As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents radForSale As System.Windows.Forms.RadioButton
    Friend WithEvents txtAskingPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblAskingPrice As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbBedrooms As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBathrooms As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFloorArea As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents UserEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbSleeps As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents linkCreateAccount As System.Windows.Forms.LinkLabel

End Class
