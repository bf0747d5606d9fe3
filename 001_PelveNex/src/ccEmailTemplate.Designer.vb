<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ccEmailTemplate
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ccEmailTemplate))
        Me.txtTemplate = New DevExpress.XtraEditors.MemoEdit()
        Me.topPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ckTemplateEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSubjectLine = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.bottomPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ckCopyToOwner = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblCurrencyName = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrencySymbol = New DevExpress.XtraEditors.LabelControl()
        Me.lblMCCompanyName = New DevExpress.XtraEditors.LabelControl()
        Me.lblArrivalDate = New DevExpress.XtraEditors.LabelControl()
        Me.tagPropertyName = New DevExpress.XtraEditors.LabelControl()
        Me.tagPropertyID = New DevExpress.XtraEditors.LabelControl()
        Me.tagLast4Digits = New DevExpress.XtraEditors.LabelControl()
        Me.tagTodaysDate = New DevExpress.XtraEditors.LabelControl()
        Me.tagAmountPaid = New DevExpress.XtraEditors.LabelControl()
        Me.tagGuestName = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.grpGuestTemplate = New DevExpress.XtraEditors.GroupControl()
        Me.grpOwnerTemplate = New DevExpress.XtraEditors.GroupControl()
        Me.txtTemplateOwner = New DevExpress.XtraEditors.MemoEdit()
        Me.pnlTemplates = New DevExpress.XtraEditors.PanelControl()
        CType(Me.txtTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.topPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.topPanel.SuspendLayout()
        CType(Me.ckTemplateEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubjectLine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bottomPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bottomPanel.SuspendLayout()
        CType(Me.ckCopyToOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpGuestTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGuestTemplate.SuspendLayout()
        CType(Me.grpOwnerTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOwnerTemplate.SuspendLayout()
        CType(Me.txtTemplateOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTemplates.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTemplate
        '
        Me.txtTemplate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTemplate.Location = New System.Drawing.Point(2, 22)
        Me.txtTemplate.Name = "txtTemplate"
        Me.txtTemplate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTemplate.Size = New System.Drawing.Size(1242, 180)
        Me.txtTemplate.TabIndex = 7
        '
        'topPanel
        '
        Me.topPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.topPanel.Controls.Add(Me.ckTemplateEnabled)
        Me.topPanel.Controls.Add(Me.txtSubjectLine)
        Me.topPanel.Controls.Add(Me.LabelControl2)
        Me.topPanel.Controls.Add(Me.lblDescription)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(1443, 87)
        Me.topPanel.TabIndex = 5
        '
        'ckTemplateEnabled
        '
        Me.ckTemplateEnabled.Location = New System.Drawing.Point(10, 27)
        Me.ckTemplateEnabled.Name = "ckTemplateEnabled"
        Me.ckTemplateEnabled.Properties.Caption = "Custom template enabled? (if not will use the default email). If you tick this an" & _
    "d leave the template below blank then no email will be sent."
        Me.ckTemplateEnabled.Size = New System.Drawing.Size(688, 19)
        Me.ckTemplateEnabled.TabIndex = 3
        '
        'txtSubjectLine
        '
        Me.txtSubjectLine.Location = New System.Drawing.Point(112, 52)
        Me.txtSubjectLine.Name = "txtSubjectLine"
        Me.txtSubjectLine.Properties.MaxLength = 50
        Me.txtSubjectLine.Size = New System.Drawing.Size(372, 20)
        Me.txtSubjectLine.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 55)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Email Subject Line"
        '
        'lblDescription
        '
        Me.lblDescription.AllowHtmlString = True
        Me.lblDescription.Location = New System.Drawing.Point(10, 8)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(474, 14)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "This template is used when a guest completes the credit card payment form for a R" & _
    "ental Payment. "
        '
        'bottomPanel
        '
        Me.bottomPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.bottomPanel.Controls.Add(Me.ckCopyToOwner)
        Me.bottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bottomPanel.Location = New System.Drawing.Point(191, 540)
        Me.bottomPanel.Name = "bottomPanel"
        Me.bottomPanel.Size = New System.Drawing.Size(1252, 31)
        Me.bottomPanel.TabIndex = 4
        Me.bottomPanel.Visible = False
        '
        'ckCopyToOwner
        '
        Me.ckCopyToOwner.Location = New System.Drawing.Point(8, 6)
        Me.ckCopyToOwner.Name = "ckCopyToOwner"
        Me.ckCopyToOwner.Properties.Caption = "Send copy to Owner if payment is against an Owner Booking? (if payment is not aga" & _
    "inst a booking then email will never be copied to owner)"
        Me.ckCopyToOwner.Size = New System.Drawing.Size(699, 19)
        Me.ckCopyToOwner.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblCurrencyName)
        Me.GroupControl1.Controls.Add(Me.lblCurrencySymbol)
        Me.GroupControl1.Controls.Add(Me.lblMCCompanyName)
        Me.GroupControl1.Controls.Add(Me.lblArrivalDate)
        Me.GroupControl1.Controls.Add(Me.tagPropertyName)
        Me.GroupControl1.Controls.Add(Me.tagPropertyID)
        Me.GroupControl1.Controls.Add(Me.tagLast4Digits)
        Me.GroupControl1.Controls.Add(Me.tagTodaysDate)
        Me.GroupControl1.Controls.Add(Me.tagAmountPaid)
        Me.GroupControl1.Controls.Add(Me.tagGuestName)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(0, 87)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(191, 484)
        Me.GroupControl1.TabIndex = 8
        Me.GroupControl1.Text = "Tags"
        '
        'lblCurrencyName
        '
        Me.lblCurrencyName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCurrencyName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblCurrencyName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCurrencyName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCurrencyName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCurrencyName.Location = New System.Drawing.Point(2, 327)
        Me.lblCurrencyName.Name = "lblCurrencyName"
        Me.lblCurrencyName.Size = New System.Drawing.Size(187, 20)
        ToolTipTitleItem1.Text = "Currency Name"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "This will insert the currency namefor the property (e.g. US Dollar)"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.lblCurrencyName.SuperTip = SuperToolTip1
        Me.lblCurrencyName.TabIndex = 12
        Me.lblCurrencyName.Text = "[CurrencyName]"
        '
        'lblCurrencySymbol
        '
        Me.lblCurrencySymbol.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCurrencySymbol.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblCurrencySymbol.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCurrencySymbol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCurrencySymbol.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCurrencySymbol.Location = New System.Drawing.Point(2, 307)
        Me.lblCurrencySymbol.Name = "lblCurrencySymbol"
        Me.lblCurrencySymbol.Size = New System.Drawing.Size(187, 20)
        ToolTipTitleItem2.Text = "Currency Symbol"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "This will insert the currency symbol for the property (e.g. $)"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.lblCurrencySymbol.SuperTip = SuperToolTip2
        Me.lblCurrencySymbol.TabIndex = 11
        Me.lblCurrencySymbol.Text = "[CurrencySymbol]"
        '
        'lblMCCompanyName
        '
        Me.lblMCCompanyName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMCCompanyName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblMCCompanyName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMCCompanyName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMCCompanyName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMCCompanyName.Location = New System.Drawing.Point(2, 287)
        Me.lblMCCompanyName.Name = "lblMCCompanyName"
        Me.lblMCCompanyName.Size = New System.Drawing.Size(187, 20)
        ToolTipTitleItem3.Text = "MC Company Name"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "This will insert the name of your company in to the email."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.lblMCCompanyName.SuperTip = SuperToolTip3
        Me.lblMCCompanyName.TabIndex = 10
        Me.lblMCCompanyName.Text = "[MCCompanyName]"
        '
        'lblArrivalDate
        '
        Me.lblArrivalDate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblArrivalDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblArrivalDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblArrivalDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblArrivalDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblArrivalDate.Location = New System.Drawing.Point(2, 267)
        Me.lblArrivalDate.Name = "lblArrivalDate"
        Me.lblArrivalDate.Size = New System.Drawing.Size(187, 20)
        ToolTipTitleItem4.Text = "Arrival Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "The arrival date of the guest." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If the payment is against the proeprty but not aga" & _
    "inst the booking, then the arrival date is taken from the date the guest entered" & _
    " in to the payment form."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.lblArrivalDate.SuperTip = SuperToolTip4
        Me.lblArrivalDate.TabIndex = 9
        Me.lblArrivalDate.Text = "[ArrivalDate]"
        '
        'tagPropertyName
        '
        Me.tagPropertyName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tagPropertyName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.tagPropertyName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.tagPropertyName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tagPropertyName.Dock = System.Windows.Forms.DockStyle.Top
        Me.tagPropertyName.Location = New System.Drawing.Point(2, 247)
        Me.tagPropertyName.Name = "tagPropertyName"
        Me.tagPropertyName.Size = New System.Drawing.Size(187, 20)
        ToolTipTitleItem5.Text = "Property Name"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "This is the name of the property." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note, this is taken from the " & _
    "'Main Title' field under the 'Title and Bullet Points' from the Website && Marke" & _
    "ting Menu"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.tagPropertyName.SuperTip = SuperToolTip5
        Me.tagPropertyName.TabIndex = 8
        Me.tagPropertyName.Text = "[PropertyName]"
        '
        'tagPropertyID
        '
        Me.tagPropertyID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tagPropertyID.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.tagPropertyID.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.tagPropertyID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tagPropertyID.Dock = System.Windows.Forms.DockStyle.Top
        Me.tagPropertyID.Location = New System.Drawing.Point(2, 227)
        Me.tagPropertyID.Name = "tagPropertyID"
        Me.tagPropertyID.Size = New System.Drawing.Size(187, 20)
        ToolTipTitleItem6.Text = "Property ID"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "This is the numeric Property ID the payment is being made against"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.tagPropertyID.SuperTip = SuperToolTip6
        Me.tagPropertyID.TabIndex = 7
        Me.tagPropertyID.Text = "[PropertyID]"
        '
        'tagLast4Digits
        '
        Me.tagLast4Digits.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tagLast4Digits.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.tagLast4Digits.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.tagLast4Digits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tagLast4Digits.Dock = System.Windows.Forms.DockStyle.Top
        Me.tagLast4Digits.Location = New System.Drawing.Point(2, 207)
        Me.tagLast4Digits.Name = "tagLast4Digits"
        Me.tagLast4Digits.Size = New System.Drawing.Size(187, 20)
        ToolTipTitleItem7.Text = "Last 4 Digits"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "This is the last 4 digits of the card details entered by the guest."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.tagLast4Digits.SuperTip = SuperToolTip7
        Me.tagLast4Digits.TabIndex = 6
        Me.tagLast4Digits.Text = "[Last4Digits]"
        '
        'tagTodaysDate
        '
        Me.tagTodaysDate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tagTodaysDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.tagTodaysDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.tagTodaysDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tagTodaysDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.tagTodaysDate.Location = New System.Drawing.Point(2, 187)
        Me.tagTodaysDate.Name = "tagTodaysDate"
        Me.tagTodaysDate.Size = New System.Drawing.Size(187, 20)
        ToolTipTitleItem8.Text = "Todays Date"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "The date the email is sent"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.tagTodaysDate.SuperTip = SuperToolTip8
        Me.tagTodaysDate.TabIndex = 5
        Me.tagTodaysDate.Text = "[TodaysDate]"
        '
        'tagAmountPaid
        '
        Me.tagAmountPaid.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tagAmountPaid.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.tagAmountPaid.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.tagAmountPaid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tagAmountPaid.Dock = System.Windows.Forms.DockStyle.Top
        Me.tagAmountPaid.Location = New System.Drawing.Point(2, 167)
        Me.tagAmountPaid.Name = "tagAmountPaid"
        Me.tagAmountPaid.Size = New System.Drawing.Size(187, 20)
        ToolTipTitleItem9.Text = "Amount Paid"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "This is the amount of the payment submitted"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.tagAmountPaid.SuperTip = SuperToolTip9
        Me.tagAmountPaid.TabIndex = 4
        Me.tagAmountPaid.Text = "[AmountPaid]"
        '
        'tagGuestName
        '
        Me.tagGuestName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tagGuestName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.tagGuestName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.tagGuestName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tagGuestName.Dock = System.Windows.Forms.DockStyle.Top
        Me.tagGuestName.Location = New System.Drawing.Point(2, 147)
        Me.tagGuestName.Name = "tagGuestName"
        Me.tagGuestName.Size = New System.Drawing.Size(187, 20)
        ToolTipTitleItem10.Text = "Guest Name"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "The is the name of the lead guest as they entered on the payment form"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.tagGuestName.SuperTip = SuperToolTip10
        Me.tagGuestName.TabIndex = 3
        Me.tagGuestName.Text = "[GuestName]"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 137)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(187, 10)
        Me.PanelControl1.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(2, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(187, 115)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'grpGuestTemplate
        '
        Me.grpGuestTemplate.Controls.Add(Me.txtTemplate)
        Me.grpGuestTemplate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpGuestTemplate.Location = New System.Drawing.Point(3, 3)
        Me.grpGuestTemplate.Name = "grpGuestTemplate"
        Me.grpGuestTemplate.Size = New System.Drawing.Size(1246, 204)
        Me.grpGuestTemplate.TabIndex = 9
        Me.grpGuestTemplate.Text = "Guest Email Template"
        '
        'grpOwnerTemplate
        '
        Me.grpOwnerTemplate.Controls.Add(Me.txtTemplateOwner)
        Me.grpOwnerTemplate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpOwnerTemplate.Location = New System.Drawing.Point(3, 207)
        Me.grpOwnerTemplate.Name = "grpOwnerTemplate"
        Me.grpOwnerTemplate.Size = New System.Drawing.Size(1246, 243)
        Me.grpOwnerTemplate.TabIndex = 10
        Me.grpOwnerTemplate.Text = "Owner Email Template"
        '
        'txtTemplateOwner
        '
        Me.txtTemplateOwner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTemplateOwner.Location = New System.Drawing.Point(2, 22)
        Me.txtTemplateOwner.Name = "txtTemplateOwner"
        Me.txtTemplateOwner.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTemplateOwner.Size = New System.Drawing.Size(1242, 219)
        Me.txtTemplateOwner.TabIndex = 7
        '
        'pnlTemplates
        '
        Me.pnlTemplates.Controls.Add(Me.grpGuestTemplate)
        Me.pnlTemplates.Controls.Add(Me.grpOwnerTemplate)
        Me.pnlTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTemplates.Location = New System.Drawing.Point(191, 87)
        Me.pnlTemplates.Name = "pnlTemplates"
        Me.pnlTemplates.Size = New System.Drawing.Size(1252, 453)
        Me.pnlTemplates.TabIndex = 12
        '
        'ccEmailTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlTemplates)
        Me.Controls.Add(Me.bottomPanel)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.topPanel)
        Me.Name = "ccEmailTemplate"
        Me.Size = New System.Drawing.Size(1443, 571)
        CType(Me.txtTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.topPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.topPanel.ResumeLayout(False)
        Me.topPanel.PerformLayout()
        CType(Me.ckTemplateEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubjectLine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bottomPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bottomPanel.ResumeLayout(False)
        CType(Me.ckCopyToOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpGuestTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGuestTemplate.ResumeLayout(False)
        CType(Me.grpOwnerTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOwnerTemplate.ResumeLayout(False)
        CType(Me.txtTemplateOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTemplates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtTemplate As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents topPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtSubjectLine As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpGuestTemplate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents tagPropertyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tagPropertyID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tagLast4Digits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tagTodaysDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tagAmountPaid As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tagGuestName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblArrivalDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckCopyToOwner As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblMCCompanyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckTemplateEnabled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents bottomPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCurrencyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrencySymbol As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpOwnerTemplate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtTemplateOwner As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents pnlTemplates As DevExpress.XtraEditors.PanelControl
End Class
