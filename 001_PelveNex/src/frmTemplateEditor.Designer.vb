<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTemplateEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTemplateEditor))
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.navOwnerEmail = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.lblOwnerPaymentURL = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.NavBarGroupControlContainer5 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.navGuestEmails = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navQuoteEmail = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navGuestOwnerBooking = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navBalanceDueEmails = New DevExpress.XtraNavBar.NavBarGroup()
        Me.RE1 = New PelveNex.panelRichTextEditor()
        Me.HTML1 = New PelveNex.PanelHTMLEditor()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.DataBindings.Add(New System.Windows.Forms.Binding("SplitterPosition", My.MySettings.Default, "TemplateEditorSplitPosition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.RE1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.HTML1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1172, 856)
        Me.SplitContainerControl1.SplitterPosition = My.MySettings.Default.TemplateEditorSplitPosition
        Me.SplitContainerControl1.TabIndex = 8
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.NavBarControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(350, 856)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Tokens to use in Templates"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.navOwnerEmail
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer5)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.navOwnerEmail, Me.navGuestEmails, Me.navQuoteEmail, Me.navGuestOwnerBooking, Me.navBalanceDueEmails})
        Me.NavBarControl1.Location = New System.Drawing.Point(2, 21)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 346
        Me.NavBarControl1.Size = New System.Drawing.Size(346, 833)
        Me.NavBarControl1.SkinExplorerBarViewScrollStyle = DevExpress.XtraNavBar.SkinExplorerBarViewScrollStyle.ScrollBar
        Me.NavBarControl1.TabIndex = 0
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'navOwnerEmail
        '
        Me.navOwnerEmail.Caption = "Home Owner and Staff Emails"
        Me.navOwnerEmail.ControlContainer = Me.NavBarGroupControlContainer1
        Me.navOwnerEmail.GroupClientHeight = 84
        Me.navOwnerEmail.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navOwnerEmail.Name = "navOwnerEmail"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.lblOwnerPaymentURL)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl5)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl4)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl6)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(321, 77)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'lblOwnerPaymentURL
        '
        Me.lblOwnerPaymentURL.Location = New System.Drawing.Point(3, 60)
        Me.lblOwnerPaymentURL.Name = "lblOwnerPaymentURL"
        Me.lblOwnerPaymentURL.Size = New System.Drawing.Size(212, 13)
        Me.lblOwnerPaymentURL.TabIndex = 4
        Me.lblOwnerPaymentURL.Text = "[paymenturl] = Owner account payment link"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(3, 22)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "[firstname] = First name"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "[name] = Full name"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(3, 41)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(114, 13)
        Me.LabelControl6.TabIndex = 3
        Me.LabelControl6.Text = "[lastname] = Last name"
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl8)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl9)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl10)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl11)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl12)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl13)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl14)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(338, 139)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl8.TabIndex = 5
        Me.LabelControl8.Text = "[name] = Full name"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(3, 24)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(130, 13)
        Me.LabelControl9.TabIndex = 6
        Me.LabelControl9.Text = "[arrivaldate] = Arrival date"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(3, 43)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(166, 13)
        Me.LabelControl10.TabIndex = 7
        Me.LabelControl10.Text = "[departuredate] = Departure date"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(3, 62)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(128, 13)
        Me.LabelControl11.TabIndex = 8
        Me.LabelControl11.Text = "[propertyid] = Property ID"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(3, 81)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(161, 13)
        Me.LabelControl12.TabIndex = 9
        Me.LabelControl12.Text = "[propertyname] = Property name"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(3, 100)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(169, 13)
        Me.LabelControl13.TabIndex = 10
        Me.LabelControl13.Text = "[bedrooms] = Number of bedrooms"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(3, 119)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(118, 13)
        Me.LabelControl14.TabIndex = 11
        Me.LabelControl14.Text = "[bookingid] = Booking ID"
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl42)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl28)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl27)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl26)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl2)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl7)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl16)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl1)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl60)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl3)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl15)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl56)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl57)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl58)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl59)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl17)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl18)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl19)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl20)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl21)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl22)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl23)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl24)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl25)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(338, 465)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'LabelControl42
        '
        Me.LabelControl42.Location = New System.Drawing.Point(3, 440)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(204, 13)
        Me.LabelControl42.TabIndex = 37
        Me.LabelControl42.Text = "[propertyaddress] = Full property address"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(3, 421)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(169, 13)
        Me.LabelControl28.TabIndex = 36
        Me.LabelControl28.Text = "[bedrooms] = Number of bedrooms"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(3, 402)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(183, 13)
        Me.LabelControl27.TabIndex = 35
        Me.LabelControl27.Text = "[sleeps] = Maximum number of guests"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(3, 383)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(237, 13)
        Me.LabelControl26.TabIndex = 34
        Me.LabelControl26.Text = "[downpaymentamount] = Down payment amount"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(3, 364)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(218, 13)
        Me.LabelControl2.TabIndex = 33
        Me.LabelControl2.Text = "[currencysymbol] = Currency Symbol (e.g. $)"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(3, 345)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(211, 13)
        Me.LabelControl7.TabIndex = 32
        Me.LabelControl7.Text = "[currencycode] = Currency code (e.g. USD)"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(3, 326)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(240, 13)
        Me.LabelControl16.TabIndex = 31
        Me.LabelControl16.Text = "[currencyname] = Currency name (e.g. US Dollar)"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(3, 307)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(204, 13)
        Me.LabelControl1.TabIndex = 30
        Me.LabelControl1.Text = "[cclink] = Link to credit card pagment page"
        '
        'LabelControl60
        '
        Me.LabelControl60.Location = New System.Drawing.Point(3, 288)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl60.TabIndex = 29
        Me.LabelControl60.Text = "[mcname] = Your name"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(3, 174)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(184, 13)
        Me.LabelControl3.TabIndex = 23
        Me.LabelControl3.Text = "[domain] = Your website domain name"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(3, 269)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(188, 13)
        Me.LabelControl15.TabIndex = 24
        Me.LabelControl15.Text = "[companyname] = Your company name"
        '
        'LabelControl56
        '
        Me.LabelControl56.Location = New System.Drawing.Point(3, 192)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(179, 13)
        Me.LabelControl56.TabIndex = 25
        Me.LabelControl56.Text = "[quote] - Table showing quote details"
        '
        'LabelControl57
        '
        Me.LabelControl57.Location = New System.Drawing.Point(3, 211)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(235, 13)
        Me.LabelControl57.TabIndex = 26
        Me.LabelControl57.Text = "[propertylink] = Link to property on your website"
        '
        'LabelControl58
        '
        Me.LabelControl58.Location = New System.Drawing.Point(3, 230)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(179, 13)
        Me.LabelControl58.TabIndex = 27
        Me.LabelControl58.Text = "[companyemail] = Your email address"
        '
        'LabelControl59
        '
        Me.LabelControl59.Location = New System.Drawing.Point(3, 249)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(225, 13)
        Me.LabelControl59.TabIndex = 28
        Me.LabelControl59.Text = "[companytelephone] = Your telephone number"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(145, 13)
        Me.LabelControl17.TabIndex = 14
        Me.LabelControl17.Text = "[imagelist] = Vertical image list"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(3, 22)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(132, 13)
        Me.LabelControl18.TabIndex = 15
        Me.LabelControl18.Text = "[guestname] = Guest name"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(3, 41)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(177, 13)
        Me.LabelControl19.TabIndex = 16
        Me.LabelControl19.Text = "[quotereference] = Quote reference"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(3, 60)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(181, 13)
        Me.LabelControl20.TabIndex = 17
        Me.LabelControl20.Text = "[propertytitle] = Property title / name"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(3, 155)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl21.TabIndex = 18
        Me.LabelControl21.Text = "[ph] = Pool heat"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(3, 78)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(128, 13)
        Me.LabelControl22.TabIndex = 19
        Me.LabelControl22.Text = "[propertyid] = Property ID"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(3, 97)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(130, 13)
        Me.LabelControl23.TabIndex = 20
        Me.LabelControl23.Text = "[arrivaldate] = Arrival date"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(3, 116)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(166, 13)
        Me.LabelControl24.TabIndex = 21
        Me.LabelControl24.Text = "[departuredate] = Departure date"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(3, 135)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(153, 13)
        Me.LabelControl25.TabIndex = 22
        Me.LabelControl25.Text = "[numnights] = Number of nights"
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.AutoScroll = True
        Me.NavBarGroupControlContainer4.Controls.Add(Me.MemoEdit1)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(321, 732)
        Me.NavBarGroupControlContainer4.TabIndex = 3
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit1.EditValue = resources.GetString("MemoEdit1.EditValue")
        Me.MemoEdit1.Location = New System.Drawing.Point(0, 0)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.MemoEdit1.Size = New System.Drawing.Size(321, 732)
        Me.MemoEdit1.TabIndex = 0
        Me.MemoEdit1.UseOptimizedRendering = True
        '
        'NavBarGroupControlContainer5
        '
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl41)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl40)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl39)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl38)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl37)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl36)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl29)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl30)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl31)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl32)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl33)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl34)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl35)
        Me.NavBarGroupControlContainer5.Name = "NavBarGroupControlContainer5"
        Me.NavBarGroupControlContainer5.Size = New System.Drawing.Size(338, 258)
        Me.NavBarGroupControlContainer5.TabIndex = 4
        '
        'LabelControl41
        '
        Me.LabelControl41.Location = New System.Drawing.Point(3, 155)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(170, 13)
        Me.LabelControl41.TabIndex = 24
        Me.LabelControl41.Text = "[totalinctax] = Booking total inc tax"
        '
        'LabelControl40
        '
        Me.LabelControl40.Location = New System.Drawing.Point(3, 231)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(225, 13)
        Me.LabelControl40.TabIndex = 23
        Me.LabelControl40.Text = "[payments] = Table of payments made to date"
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(3, 174)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(133, 13)
        Me.LabelControl39.TabIndex = 22
        Me.LabelControl39.Text = "[cclink] = Card payment link"
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(3, 136)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(182, 13)
        Me.LabelControl38.TabIndex = 21
        Me.LabelControl38.Text = "[balanceduedate] = Balance due date"
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(3, 212)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(135, 13)
        Me.LabelControl37.TabIndex = 20
        Me.LabelControl37.Text = "[balancedue] = Balance due"
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(3, 193)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(138, 13)
        Me.LabelControl36.TabIndex = 19
        Me.LabelControl36.Text = "[amountpaid] = Amount paid"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl29.TabIndex = 12
        Me.LabelControl29.Text = "[name] = Full name"
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(3, 22)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(130, 13)
        Me.LabelControl30.TabIndex = 13
        Me.LabelControl30.Text = "[arrivaldate] = Arrival date"
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(3, 41)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(166, 13)
        Me.LabelControl31.TabIndex = 14
        Me.LabelControl31.Text = "[departuredate] = Departure date"
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(3, 60)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(128, 13)
        Me.LabelControl32.TabIndex = 15
        Me.LabelControl32.Text = "[propertyid] = Property ID"
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(3, 79)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(161, 13)
        Me.LabelControl33.TabIndex = 16
        Me.LabelControl33.Text = "[propertyname] = Property name"
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(3, 98)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(169, 13)
        Me.LabelControl34.TabIndex = 17
        Me.LabelControl34.Text = "[bedrooms] = Number of bedrooms"
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(3, 117)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(118, 13)
        Me.LabelControl35.TabIndex = 18
        Me.LabelControl35.Text = "[bookingid] = Booking ID"
        '
        'navGuestEmails
        '
        Me.navGuestEmails.Caption = "Guest Emails"
        Me.navGuestEmails.ControlContainer = Me.NavBarGroupControlContainer2
        Me.navGuestEmails.GroupClientHeight = 146
        Me.navGuestEmails.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navGuestEmails.Name = "navGuestEmails"
        '
        'navQuoteEmail
        '
        Me.navQuoteEmail.Caption = "Quote Email"
        Me.navQuoteEmail.ControlContainer = Me.NavBarGroupControlContainer3
        Me.navQuoteEmail.GroupClientHeight = 472
        Me.navQuoteEmail.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navQuoteEmail.Name = "navQuoteEmail"
        '
        'navGuestOwnerBooking
        '
        Me.navGuestOwnerBooking.Caption = "Guest / Owner Booking Confirmation"
        Me.navGuestOwnerBooking.ControlContainer = Me.NavBarGroupControlContainer4
        Me.navGuestOwnerBooking.Expanded = True
        Me.navGuestOwnerBooking.GroupClientHeight = 739
        Me.navGuestOwnerBooking.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navGuestOwnerBooking.Name = "navGuestOwnerBooking"
        '
        'navBalanceDueEmails
        '
        Me.navBalanceDueEmails.Caption = "Guest Balance Reminder Emails"
        Me.navBalanceDueEmails.ControlContainer = Me.NavBarGroupControlContainer5
        Me.navBalanceDueEmails.GroupClientHeight = 265
        Me.navBalanceDueEmails.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navBalanceDueEmails.Name = "navBalanceDueEmails"
        '
        'RE1
        '
        Me.RE1.Location = New System.Drawing.Point(63, 390)
        Me.RE1.Name = "RE1"
        Me.RE1.Size = New System.Drawing.Size(579, 366)
        Me.RE1.TabIndex = 3
        Me.RE1.Visible = False
        '
        'HTML1
        '
        Me.HTML1.Location = New System.Drawing.Point(0, 0)
        Me.HTML1.Name = "HTML1"
        Me.HTML1.Size = New System.Drawing.Size(505, 345)
        Me.HTML1.TabIndex = 2
        Me.HTML1.Visible = False
        Me.HTML1.WarnOnPaste = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 817)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(817, 39)
        Me.PanelControl1.TabIndex = 1
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnClose)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(723, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(92, 35)
        Me.PanelControl2.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.navClose
        Me.btnClose.Location = New System.Drawing.Point(3, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(71, 26)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'frmTemplateEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1172, 856)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmTemplateEditor"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Template"
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.PerformLayout()
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        Me.NavBarGroupControlContainer2.PerformLayout()
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.PerformLayout()
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer5.ResumeLayout(False)
        Me.NavBarGroupControlContainer5.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents navOwnerEmail As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavBarGroupControlContainer2 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavBarGroupControlContainer4 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents navGuestEmails As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navQuoteEmail As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navGuestOwnerBooking As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HTML1 As PanelHTMLEditor
    Friend WithEvents RE1 As panelRichTextEditor
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavBarGroupControlContainer5 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents navBalanceDueEmails As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOwnerPaymentURL As DevExpress.XtraEditors.LabelControl
End Class
