<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiveCCPayment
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
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLiveCCPayment))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbCardType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.radPaymentType = New DevExpress.XtraEditors.RadioGroup()
        Me.txtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCardNumber = New DevExpress.XtraEditors.TextEdit()
        Me.cmbExpiryMonth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbExpiryYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSecurityCode = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtZipCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtState = New DevExpress.XtraEditors.TextEdit()
        Me.txtCity = New DevExpress.XtraEditors.TextEdit()
        Me.txtAddress1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCountry = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNameOnCard = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtComment = New DevExpress.XtraEditors.MRUEdit()
        Me.btnTakePayment = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.colCountry = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.cmbCardType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPaymentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCardNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExpiryMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExpiryYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSecurityCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtZipCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNameOnCard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtComment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Card Type"
        '
        'cmbCardType
        '
        Me.cmbCardType.EditValue = ""
        Me.cmbCardType.Location = New System.Drawing.Point(103, 28)
        Me.cmbCardType.Name = "cmbCardType"
        Me.cmbCardType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCardType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCardType.Size = New System.Drawing.Size(177, 20)
        Me.cmbCardType.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Amount"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Payment Type"
        '
        'radPaymentType
        '
        Me.radPaymentType.EditValue = 0
        Me.radPaymentType.Location = New System.Drawing.Point(103, 50)
        Me.radPaymentType.Name = "radPaymentType"
        Me.radPaymentType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Payment"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Security Deposit (auth only)")})
        Me.radPaymentType.Size = New System.Drawing.Size(177, 51)
        Me.radPaymentType.TabIndex = 1
        '
        'txtAmount
        '
        Me.txtAmount.EditValue = ""
        Me.txtAmount.Location = New System.Drawing.Point(103, 24)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAmount.Properties.Mask.EditMask = "f2"
        Me.txtAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmount.Size = New System.Drawing.Size(67, 20)
        Me.txtAmount.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Card Number"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Expiry Month"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(157, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Expiry Year"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Security Code"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Street Address"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "City"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "State / Province"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 117)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Zip / Postal Code"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 130)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Name on Card"
        '
        'txtCardNumber
        '
        Me.txtCardNumber.EditValue = ""
        Me.txtCardNumber.Location = New System.Drawing.Point(103, 52)
        Me.txtCardNumber.Name = "txtCardNumber"
        Me.txtCardNumber.Properties.Mask.EditMask = "9999 9999 9999 9999 99"
        Me.txtCardNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtCardNumber.Size = New System.Drawing.Size(177, 20)
        Me.txtCardNumber.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please enter card number"
        Me.DxValidationProvider1.SetValidationRule(Me.txtCardNumber, ConditionValidationRule1)
        '
        'cmbExpiryMonth
        '
        Me.cmbExpiryMonth.EditValue = "01"
        Me.cmbExpiryMonth.Location = New System.Drawing.Point(103, 76)
        Me.cmbExpiryMonth.Name = "cmbExpiryMonth"
        Me.cmbExpiryMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExpiryMonth.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.cmbExpiryMonth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbExpiryMonth.Size = New System.Drawing.Size(42, 20)
        Me.cmbExpiryMonth.TabIndex = 2
        '
        'cmbExpiryYear
        '
        Me.cmbExpiryYear.EditValue = ""
        Me.cmbExpiryYear.Location = New System.Drawing.Point(222, 76)
        Me.cmbExpiryYear.Name = "cmbExpiryYear"
        Me.cmbExpiryYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExpiryYear.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbExpiryYear.Size = New System.Drawing.Size(58, 20)
        Me.cmbExpiryYear.TabIndex = 3
        '
        'txtSecurityCode
        '
        Me.txtSecurityCode.EditValue = ""
        Me.txtSecurityCode.Location = New System.Drawing.Point(103, 101)
        Me.txtSecurityCode.Name = "txtSecurityCode"
        Me.txtSecurityCode.Properties.Mask.EditMask = "9999"
        Me.txtSecurityCode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtSecurityCode.Size = New System.Drawing.Size(65, 20)
        Me.txtSecurityCode.TabIndex = 4
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label13)
        Me.GroupControl1.Controls.Add(Me.txtZipCode)
        Me.GroupControl1.Controls.Add(Me.txtState)
        Me.GroupControl1.Controls.Add(Me.txtCity)
        Me.GroupControl1.Controls.Add(Me.txtAddress1)
        Me.GroupControl1.Controls.Add(Me.Label8)
        Me.GroupControl1.Controls.Add(Me.Label9)
        Me.GroupControl1.Controls.Add(Me.Label10)
        Me.GroupControl1.Controls.Add(Me.Label11)
        Me.GroupControl1.Controls.Add(Me.txtCountry)
        Me.GroupControl1.Location = New System.Drawing.Point(7, 324)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(297, 169)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Billing Address"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 143)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Country"
        '
        'txtZipCode
        '
        Me.txtZipCode.EditValue = ""
        Me.txtZipCode.Location = New System.Drawing.Point(103, 115)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Properties.MaxLength = 15
        Me.txtZipCode.Size = New System.Drawing.Size(84, 20)
        Me.txtZipCode.TabIndex = 3
        '
        'txtState
        '
        Me.txtState.EditValue = ""
        Me.txtState.Location = New System.Drawing.Point(103, 89)
        Me.txtState.Name = "txtState"
        Me.txtState.Properties.MaxLength = 30
        Me.txtState.Size = New System.Drawing.Size(116, 20)
        Me.txtState.TabIndex = 2
        '
        'txtCity
        '
        Me.txtCity.EditValue = ""
        Me.txtCity.Location = New System.Drawing.Point(103, 63)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Properties.MaxLength = 40
        Me.txtCity.Size = New System.Drawing.Size(116, 20)
        Me.txtCity.TabIndex = 1
        '
        'txtAddress1
        '
        Me.txtAddress1.EditValue = ""
        Me.txtAddress1.Location = New System.Drawing.Point(103, 37)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Properties.MaxLength = 75
        Me.txtAddress1.Size = New System.Drawing.Size(177, 20)
        Me.txtAddress1.TabIndex = 0
        '
        'txtCountry
        '
        Me.txtCountry.EditValue = "---"
        Me.txtCountry.Location = New System.Drawing.Point(103, 141)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCountry.Properties.DisplayMember = "Country"
        Me.txtCountry.Properties.MaxLength = 25
        Me.txtCountry.Properties.NullText = ""
        Me.txtCountry.Properties.PopupSizeable = False
        Me.txtCountry.Properties.ValueMember = "Code"
        Me.txtCountry.Properties.View = Me.GridLookUpEdit1View
        Me.txtCountry.Size = New System.Drawing.Size(177, 20)
        Me.txtCountry.TabIndex = 4
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCountry})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'txtNameOnCard
        '
        Me.txtNameOnCard.EditValue = ""
        Me.txtNameOnCard.Location = New System.Drawing.Point(103, 127)
        Me.txtNameOnCard.Name = "txtNameOnCard"
        Me.txtNameOnCard.Properties.MaxLength = 50
        Me.txtNameOnCard.Size = New System.Drawing.Size(177, 20)
        Me.txtNameOnCard.TabIndex = 5
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.txtNameOnCard)
        Me.GroupControl2.Controls.Add(Me.cmbCardType)
        Me.GroupControl2.Controls.Add(Me.Label12)
        Me.GroupControl2.Controls.Add(Me.Label4)
        Me.GroupControl2.Controls.Add(Me.txtSecurityCode)
        Me.GroupControl2.Controls.Add(Me.txtCardNumber)
        Me.GroupControl2.Controls.Add(Me.Label7)
        Me.GroupControl2.Controls.Add(Me.cmbExpiryYear)
        Me.GroupControl2.Controls.Add(Me.Label5)
        Me.GroupControl2.Controls.Add(Me.cmbExpiryMonth)
        Me.GroupControl2.Controls.Add(Me.Label6)
        Me.GroupControl2.Location = New System.Drawing.Point(7, 161)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(297, 157)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Card Details"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.Label14)
        Me.GroupControl3.Controls.Add(Me.txtAmount)
        Me.GroupControl3.Controls.Add(Me.Label2)
        Me.GroupControl3.Controls.Add(Me.radPaymentType)
        Me.GroupControl3.Controls.Add(Me.Label3)
        Me.GroupControl3.Controls.Add(Me.txtComment)
        Me.GroupControl3.Location = New System.Drawing.Point(7, 8)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(297, 147)
        Me.GroupControl3.TabIndex = 0
        Me.GroupControl3.Text = "Payment Details"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 116)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Comment"
        '
        'txtComment
        '
        Me.txtComment.EditValue = ""
        Me.txtComment.Location = New System.Drawing.Point(103, 113)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtComment.Properties.MaxLength = 75
        Me.txtComment.Size = New System.Drawing.Size(177, 20)
        Me.txtComment.TabIndex = 2
        '
        'btnTakePayment
        '
        Me.btnTakePayment.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTakePayment.Image = My.Resources.Resources.navCCApproved20
        Me.btnTakePayment.Location = New System.Drawing.Point(310, 461)
        Me.btnTakePayment.Name = "btnTakePayment"
        Me.btnTakePayment.Size = New System.Drawing.Size(106, 32)
        Me.btnTakePayment.TabIndex = 4
        Me.btnTakePayment.Text = "Take Payment"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = My.Resources.Resources.navClose
        Me.btnCancel.Location = New System.Drawing.Point(310, 426)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(106, 29)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Close"
        '
        'colCountry
        '
        Me.colCountry.Caption = "Country"
        Me.colCountry.FieldName = "Country"
        Me.colCountry.Name = "colCountry"
        Me.colCountry.Visible = True
        Me.colCountry.VisibleIndex = 0
        '
        'frmLiveCCPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(421, 499)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnTakePayment)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLiveCCPayment"
        Me.Text = "Take Payment"
        CType(Me.cmbCardType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPaymentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCardNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExpiryMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExpiryYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSecurityCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtZipCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNameOnCard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtComment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbCardType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents radPaymentType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtCardNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbExpiryMonth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbExpiryYear As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtSecurityCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtZipCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNameOnCard As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnTakePayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtComment As DevExpress.XtraEditors.MRUEdit
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents txtCountry As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCountry As DevExpress.XtraGrid.Columns.GridColumn
End Class
