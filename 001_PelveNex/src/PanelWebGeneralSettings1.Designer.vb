Partial Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelWebGeneralSettings))
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(685, 765)
        Me.XtraScrollableControl2.TabIndex = 70
        '
        'GroupControl15
        '
        Me.GroupControl15.Controls.Add(Me.LabelControl125)
        Me.GroupControl15.Controls.Add(Me.ckOnlineBookerPayByCheck)
        Me.GroupControl15.Controls.Add(Me.txtOnlineBookerPayByCCPercent)
        Me.GroupControl15.Controls.Add(Me.LabelControl116)
        Me.GroupControl15.Controls.Add(Me.LabelControl117)
        Me.GroupControl15.Controls.Add(Me.pnlPayByCheck)
        Me.GroupControl15.Location = New System.Drawing.Point(17, 636)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(631, 295)
        Me.GroupControl15.TabIndex = 84
        Me.GroupControl15.Text = "Check / Credit Card Payments"
        '
        'LabelControl125
        '
        Me.LabelControl125.Location = New System.Drawing.Point(362, 247)
        Me.LabelControl125.Name = "LabelControl125"
        Me.LabelControl125.Size = New System.Drawing.Size(166, 13)
        Me.LabelControl125.TabIndex = 80
        Me.LabelControl125.Text = "<-- THIS IS NOT USED SO HIDDEN"
        Me.LabelControl125.Visible = False
        '
        'ckOnlineBookerPayByCheck
        '
        Me.ckOnlineBookerPayByCheck.Location = New System.Drawing.Point(19, 36)
        Me.ckOnlineBookerPayByCheck.Name = "ckOnlineBookerPayByCheck"
        Me.ckOnlineBookerPayByCheck.Properties.Caption = "Allow guests to choose to pay by check?"
        Me.ckOnlineBookerPayByCheck.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckOnlineBookerPayByCheck.Size = New System.Drawing.Size(238, 19)
        Me.ckOnlineBookerPayByCheck.TabIndex = 68
        '
        'txtOnlineBookerPayByCCPercent
        '
        Me.txtOnlineBookerPayByCCPercent.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOnlineBookerPayByCCPercent.Location = New System.Drawing.Point(273, 244)
        Me.txtOnlineBookerPayByCCPercent.Name = "txtOnlineBookerPayByCCPercent"
        Me.txtOnlineBookerPayByCCPercent.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOnlineBookerPayByCCPercent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOnlineBookerPayByCCPercent.Size = New System.Drawing.Size(42, 20)
        Me.txtOnlineBookerPayByCCPercent.TabIndex = 71
        Me.txtOnlineBookerPayByCCPercent.Visible = False
        '
        'LabelControl116
        '
        Me.LabelControl116.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl116.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl116.Location = New System.Drawing.Point(19, 234)
        Me.LabelControl116.Name = "LabelControl116"
        Me.LabelControl116.Size = New System.Drawing.Size(248, 39)
        Me.LabelControl116.TabIndex = 70
        Me.LabelControl116.Text = "If paying by card, enter % to add to base rental rate. This is only effective whe" & _
    "n the option for guest to pay by check is selected above."
        Me.LabelControl116.Visible = False
        '
        'LabelControl117
        '
        Me.LabelControl117.Location = New System.Drawing.Point(321, 247)
        Me.LabelControl117.Name = "LabelControl117"
        Me.LabelControl117.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl117.TabIndex = 72
        Me.LabelControl117.Text = "%"
        Me.LabelControl117.Visible = False
        '
        'pnlPayByCheck
        '
        Me.pnlPayByCheck.Controls.Add(Me.txtOnlineBookerPayByCardText)
        Me.pnlPayByCheck.Controls.Add(Me.txtOnlineBookerPayByCheckText)
        Me.pnlPayByCheck.Controls.Add(Me.LabelControl123)
        Me.pnlPayByCheck.Controls.Add(Me.LabelControl122)
        Me.pnlPayByCheck.Controls.Add(Me.txtOnlineBookerPayByCheckConfirmationText)
        Me.pnlPayByCheck.Controls.Add(Me.LabelControl119)
        Me.pnlPayByCheck.Enabled = False
        Me.pnlPayByCheck.Location = New System.Drawing.Point(32, 61)
        Me.pnlPayByCheck.Name = "pnlPayByCheck"
        Me.pnlPayByCheck.Size = New System.Drawing.Size(582, 149)
        Me.pnlPayByCheck.TabIndex = 79
        '
        'txtOnlineBookerPayByCardText
        '
        Me.txtOnlineBookerPayByCardText.Location = New System.Drawing.Point(124, 118)
        Me.txtOnlineBookerPayByCardText.Name = "txtOnlineBookerPayByCardText"
        Me.txtOnlineBookerPayByCardText.Properties.MaxLength = 50
        Me.txtOnlineBookerPayByCardText.Size = New System.Drawing.Size(312, 20)
        Me.txtOnlineBookerPayByCardText.TabIndex = 80
        '
        'txtOnlineBookerPayByCheckText
        '
        Me.txtOnlineBookerPayByCheckText.Location = New System.Drawing.Point(124, 92)
        Me.txtOnlineBookerPayByCheckText.Name = "txtOnlineBookerPayByCheckText"
        Me.txtOnlineBookerPayByCheckText.Properties.MaxLength = 50
        Me.txtOnlineBookerPayByCheckText.Size = New System.Drawing.Size(312, 20)
        Me.txtOnlineBookerPayByCheckText.TabIndex = 79
        '
        'LabelControl123
        '
        Me.LabelControl123.Location = New System.Drawing.Point(6, 121)
        Me.LabelControl123.Name = "LabelControl123"
        Me.LabelControl123.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl123.TabIndex = 78
        Me.LabelControl123.Text = "'Pay by Card' text"
        '
        'LabelControl122
        '
        Me.LabelControl122.Location = New System.Drawing.Point(6, 95)
        Me.LabelControl122.Name = "LabelControl122"
        Me.LabelControl122.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl122.TabIndex = 77
        Me.LabelControl122.Text = "'Pay by Check' text"
        '
        'txtOnlineBookerPayByCheckConfirmationText
        '
        Me.txtOnlineBookerPayByCheckConfirmationText.Location = New System.Drawing.Point(6, 24)
        Me.txtOnlineBookerPayByCheckConfirmationText.Name = "txtOnlineBookerPayByCheckConfirmationText"
        Me.txtOnlineBookerPayByCheckConfirmationText.Size = New System.Drawing.Size(571, 65)
        Me.txtOnlineBookerPayByCheckConfirmationText.TabIndex = 69
        Me.txtOnlineBookerPayByCheckConfirmationText.UseOptimizedRendering = True
        '
        'LabelControl119
        '
        Me.LabelControl119.Location = New System.Drawing.Point(6, 5)
        Me.LabelControl119.Name = "LabelControl119"
        Me.LabelControl119.Size = New System.Drawing.Size(312, 13)
        Me.LabelControl119.TabIndex = 76
        Me.LabelControl119.Text = "If paying by check, specify booking confirmation page text below"
        '
        'GroupControl14
        '
        Me.GroupControl14.Controls.Add(Me.ckOnlineBookerOverridePaymentText)
        Me.GroupControl14.Controls.Add(Me.pnlDefaultPaymentText)
        Me.GroupControl14.Location = New System.Drawing.Point(17, 319)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(631, 311)
        Me.GroupControl14.TabIndex = 83
        Me.GroupControl14.Text = "Booking Confirmation"
        '
        'ckOnlineBookerOverridePaymentText
        '
        Me.ckOnlineBookerOverridePaymentText.Location = New System.Drawing.Point(5, 24)
        Me.ckOnlineBookerOverridePaymentText.Name = "ckOnlineBookerOverridePaymentText"
        Me.ckOnlineBookerOverridePaymentText.Properties.Caption = "At the end of the booking process, do you want to override the default payment te" & _
    "xt?"
        Me.ckOnlineBookerOverridePaymentText.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckOnlineBookerOverridePaymentText.Size = New System.Drawing.Size(449, 19)
        Me.ckOnlineBookerOverridePaymentText.TabIndex = 63
        '
        'pnlDefaultPaymentText
        '
        Me.pnlDefaultPaymentText.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl104)
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl86)
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl88)
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl103)
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl102)
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl101)
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl81)
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl80)
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl79)
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl78)
        Me.pnlDefaultPaymentText.Controls.Add(Me.LabelControl77)
        Me.pnlDefaultPaymentText.Controls.Add(Me.txtOnlineBookerOverridePaymentTextGuestBooking)
        Me.pnlDefaultPaymentText.Enabled = False
        Me.pnlDefaultPaymentText.Location = New System.Drawing.Point(18, 49)
        Me.pnlDefaultPaymentText.Name = "pnlDefaultPaymentText"
        Me.pnlDefaultPaymentText.Size = New System.Drawing.Size(586, 246)
        Me.pnlDefaultPaymentText.TabIndex = 64
        '
        'LabelControl104
        '
        Me.LabelControl104.Location = New System.Drawing.Point(293, 187)
        Me.LabelControl104.Name = "LabelControl104"
        Me.LabelControl104.Size = New System.Drawing.Size(143, 13)
        Me.LabelControl104.TabIndex = 65
        Me.LabelControl104.Text = "[bookingid] - Cylavio booking ID"
        '
        'LabelControl86
        '
        Me.LabelControl86.Location = New System.Drawing.Point(6, 206)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(457, 13)
        Me.LabelControl86.TabIndex = 60
        Me.LabelControl86.Text = "[paypal] = 'Pay Now' link to your Paypal account. No amount is included, so guest" & _
    " will enter this"
        '
        'LabelControl88
        '
        Me.LabelControl88.Location = New System.Drawing.Point(6, 225)
        Me.LabelControl88.Name = "LabelControl88"
        Me.LabelControl88.Size = New System.Drawing.Size(491, 13)
        Me.LabelControl88.TabIndex = 61
        Me.LabelControl88.Text = "[paypalonlinebooker] = 'Pay Now' link to your Paypal account. This passes the amo" & _
    "unt requied to book"
        '
        'LabelControl103
        '
        Me.LabelControl103.Location = New System.Drawing.Point(6, 187)
        Me.LabelControl103.Name = "LabelControl103"
        Me.LabelControl103.Size = New System.Drawing.Size(132, 13)
        Me.LabelControl103.TabIndex = 64
        Me.LabelControl103.Text = "[guestname] = Guest name"
        '
        'LabelControl102
        '
        Me.LabelControl102.Location = New System.Drawing.Point(293, 168)
        Me.LabelControl102.Name = "LabelControl102"
        Me.LabelControl102.Size = New System.Drawing.Size(244, 13)
        Me.LabelControl102.TabIndex = 63
        Me.LabelControl102.Text = "[grandtotal] = Grand total including extras and tax"
        '
        'LabelControl101
        '
        Me.LabelControl101.Location = New System.Drawing.Point(6, 168)
        Me.LabelControl101.Name = "LabelControl101"
        Me.LabelControl101.Size = New System.Drawing.Size(157, 13)
        Me.LabelControl101.TabIndex = 62
        Me.LabelControl101.Text = "[propertyid] = Cylavio property ID"
        '
        'LabelControl81
        '
        Me.LabelControl81.Location = New System.Drawing.Point(293, 149)
        Me.LabelControl81.Name = "LabelControl81"
        Me.LabelControl81.Size = New System.Drawing.Size(169, 13)
        Me.LabelControl81.TabIndex = 59
        Me.LabelControl81.Text = "[guestemail] = Guest email address"
        '
        'LabelControl80
        '
        Me.LabelControl80.Location = New System.Drawing.Point(293, 130)
        Me.LabelControl80.Name = "LabelControl80"
        Me.LabelControl80.Size = New System.Drawing.Size(246, 13)
        Me.LabelControl80.TabIndex = 58
        Me.LabelControl80.Text = "[ccpaymentlink] = Link to credit card payment page"
        '
        'LabelControl79
        '
        Me.LabelControl79.Location = New System.Drawing.Point(6, 149)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(201, 13)
        Me.LabelControl79.TabIndex = 57
        Me.LabelControl79.Text = "[downpayment] = Down payment amount"
        '
        'LabelControl78
        '
        Me.LabelControl78.Location = New System.Drawing.Point(6, 130)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(177, 13)
        Me.LabelControl78.TabIndex = 56
        Me.LabelControl78.Text = "[currencysymbol] = Currency symbol"
        '
        'LabelControl77
        '
        Me.LabelControl77.Location = New System.Drawing.Point(6, 5)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl77.TabIndex = 54
        Me.LabelControl77.Text = "Override with"
        '
        'txtOnlineBookerOverridePaymentTextGuestBooking
        '
        Me.txtOnlineBookerOverridePaymentTextGuestBooking.Location = New System.Drawing.Point(6, 24)
        Me.txtOnlineBookerOverridePaymentTextGuestBooking.Name = "txtOnlineBookerOverridePaymentTextGuestBooking"
        Me.txtOnlineBookerOverridePaymentTextGuestBooking.Size = New System.Drawing.Size(577, 100)
        Me.txtOnlineBookerOverridePaymentTextGuestBooking.TabIndex = 55
        Me.txtOnlineBookerOverridePaymentTextGuestBooking.UseOptimizedRendering = True
        '
        'GroupControl13
        '
        Me.GroupControl13.Controls.Add(Me.ckOnlineBookerOverrideGuestEmail)
        Me.GroupControl13.Controls.Add(Me.pnlEmailTemplate)
        Me.GroupControl13.Location = New System.Drawing.Point(17, 218)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(631, 95)
        Me.GroupControl13.TabIndex = 82
        Me.GroupControl13.Text = "Email Templates"
        '
        'ckOnlineBookerOverrideGuestEmail
        '
        Me.ckOnlineBookerOverrideGuestEmail.Location = New System.Drawing.Point(5, 31)
        Me.ckOnlineBookerOverrideGuestEmail.Name = "ckOnlineBookerOverrideGuestEmail"
        Me.ckOnlineBookerOverrideGuestEmail.Properties.Appearance.Options.UseTextOptions = True
        Me.ckOnlineBookerOverrideGuestEmail.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ckOnlineBookerOverrideGuestEmail.Properties.Caption = "When a guest books online, do you want to send a custom email template? (this ap" & _
    "plies to non agent bookings only)"
        Me.ckOnlineBookerOverrideGuestEmail.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckOnlineBookerOverrideGuestEmail.Size = New System.Drawing.Size(585, 19)
        Me.ckOnlineBookerOverrideGuestEmail.TabIndex = 62
        '
        'pnlEmailTemplate
        '
        Me.pnlEmailTemplate.AutoSize = True
        Me.pnlEmailTemplate.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlEmailTemplate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlEmailTemplate.Controls.Add(Me.gleOnlineBookerOverrideGuestEmailTemplate)
        Me.pnlEmailTemplate.Controls.Add(Me.LabelControl76)
        Me.pnlEmailTemplate.Enabled = False
        Me.pnlEmailTemplate.Location = New System.Drawing.Point(21, 56)
        Me.pnlEmailTemplate.Name = "pnlEmailTemplate"
        Me.pnlEmailTemplate.Size = New System.Drawing.Size(346, 26)
        Me.pnlEmailTemplate.TabIndex = 65
        '
        'gleOnlineBookerOverrideGuestEmailTemplate
        '
        Me.gleOnlineBookerOverrideGuestEmailTemplate.EditValue = ""
        Me.gleOnlineBookerOverrideGuestEmailTemplate.Location = New System.Drawing.Point(95, 3)
        Me.gleOnlineBookerOverrideGuestEmailTemplate.Name = "gleOnlineBookerOverrideGuestEmailTemplate"
        Me.gleOnlineBookerOverrideGuestEmailTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleOnlineBookerOverrideGuestEmailTemplate.Properties.DisplayMember = "TemplateName"
        Me.gleOnlineBookerOverrideGuestEmailTemplate.Properties.NullText = "No template selected"
        Me.gleOnlineBookerOverrideGuestEmailTemplate.Properties.ValueMember = "ID"
        Me.gleOnlineBookerOverrideGuestEmailTemplate.Properties.View = Me.GridView12
        Me.gleOnlineBookerOverrideGuestEmailTemplate.Size = New System.Drawing.Size(248, 20)
        Me.gleOnlineBookerOverrideGuestEmailTemplate.TabIndex = 51
        '
        'GridView12
        '
        Me.GridView12.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn19})
        Me.GridView12.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView12.Name = "GridView12"
        Me.GridView12.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView12.OptionsView.ShowGroupPanel = False
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Template"
        Me.GridColumn19.FieldName = "TemplateName"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 0
        '
        'LabelControl76
        '
        Me.LabelControl76.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl76.TabIndex = 49
        Me.LabelControl76.Text = "Email Template"
        '
        'GroupControl12
        '
        Me.GroupControl12.Controls.Add(Me.LabelControl87)
        Me.GroupControl12.Controls.Add(Me.txtPaypalEmailAddress)
        Me.GroupControl12.Location = New System.Drawing.Point(17, 152)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(631, 60)
        Me.GroupControl12.TabIndex = 81
        Me.GroupControl12.Text = "PayPal"
        '
        'LabelControl87
        '
        Me.LabelControl87.Location = New System.Drawing.Point(5, 34)
        Me.LabelControl87.Name = "LabelControl87"
        Me.LabelControl87.Size = New System.Drawing.Size(260, 13)
        Me.LabelControl87.TabIndex = 66
        Me.LabelControl87.Text = "If you accept Paypal, enter Paypal email address here"
        '
        'txtPaypalEmailAddress
        '
        Me.txtPaypalEmailAddress.Location = New System.Drawing.Point(280, 31)
        Me.txtPaypalEmailAddress.Name = "txtPaypalEmailAddress"
        Me.txtPaypalEmailAddress.Size = New System.Drawing.Size(320, 20)
        Me.txtPaypalEmailAddress.TabIndex = 67
        '
        'GroupControl11
        '
        Me.GroupControl11.Controls.Add(Me.ckOnlineBookerShowCouponCode)
        Me.GroupControl11.Controls.Add(Me.LabelControl118)
        Me.GroupControl11.Controls.Add(Me.txtOnlineBookerRequirementsUserText)
        Me.GroupControl11.Location = New System.Drawing.Point(17, 8)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(631, 138)
        Me.GroupControl11.TabIndex = 80
        Me.GroupControl11.Text = "Requirements Page"
        '
        'ckOnlineBookerShowCouponCode
        '
        Me.ckOnlineBookerShowCouponCode.Location = New System.Drawing.Point(5, 108)
        Me.ckOnlineBookerShowCouponCode.Name = "ckOnlineBookerShowCouponCode"
        Me.ckOnlineBookerShowCouponCode.Properties.Caption = "Accept coupon / discount code?"
        Me.ckOnlineBookerShowCouponCode.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckOnlineBookerShowCouponCode.Size = New System.Drawing.Size(196, 19)
        Me.ckOnlineBookerShowCouponCode.TabIndex = 79
        '
        'LabelControl118
        '
        Me.LabelControl118.Location = New System.Drawing.Point(7, 24)
        Me.LabelControl118.Name = "LabelControl118"
        Me.LabelControl118.Size = New System.Drawing.Size(153, 13)
        Me.LabelControl118.TabIndex = 78
        Me.LabelControl118.Text = "Requirements page custom text"
        '
        'txtOnlineBookerRequirementsUserText
        '
        Me.txtOnlineBookerRequirementsUserText.Location = New System.Drawing.Point(26, 43)
        Me.txtOnlineBookerRequirementsUserText.Name = "txtOnlineBookerRequirementsUserText"
        Me.txtOnlineBookerRequirementsUserText.Size = New System.Drawing.Size(577, 59)
        Me.txtOnlineBookerRequirementsUserText.TabIndex = 77
        Me.txtOnlineBookerRequirementsUserText.UseOptimizedRendering = True
        '
        'tbLogon
        '
        Me.tbLogon.Controls.Add(Me.LabelControl85)
        Me.tbLogon.Controls.Add(Me.pnlUsername)
        Me.tbLogon.Controls.Add(Me.ckRequireLogonToWebsite)
        Me.tbLogon.Name = "tbLogon"
        Me.tbLogon.Size = New System.Drawing.Size(936, 765)
        Me.tbLogon.Text = "Website Logon"
        '
        'LabelControl85
        '
        Me.LabelControl85.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl85.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl85.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl85.Location = New System.Drawing.Point(29, 35)
        Me.LabelControl85.Name = "LabelControl85"
        Me.LabelControl85.Size = New System.Drawing.Size(507, 31)
        Me.LabelControl85.TabIndex = 3
        Me.LabelControl85.Text = "Use this option to force site visitors to enter a Username and Pasword in order t" & _
    "o access any page on your site.  Doing this will prevent access to your site by " & _
    "the public."
        '
        'pnlUsername
        '
        Me.pnlUsername.Controls.Add(Me.LabelControl84)
        Me.pnlUsername.Controls.Add(Me.txtWebsitePassword)
        Me.pnlUsername.Controls.Add(Me.txtWebsiteUsername)
        Me.pnlUsername.Controls.Add(Me.LabelControl83)
        Me.pnlUsername.Controls.Add(Me.LabelControl82)
        Me.pnlUsername.Enabled = False
        Me.pnlUsername.Location = New System.Drawing.Point(70, 116)
        Me.pnlUsername.Name = "pnlUsername"
        Me.pnlUsername.Size = New System.Drawing.Size(341, 134)
        Me.pnlUsername.TabIndex = 1
        '
        'LabelControl84
        '
        Me.LabelControl84.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl84.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl84.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl84.Location = New System.Drawing.Point(35, 90)
        Me.LabelControl84.Name = "LabelControl84"
        Me.LabelControl84.Size = New System.Drawing.Size(246, 31)
        Me.LabelControl84.TabIndex = 2
        Me.LabelControl84.Text = "Note: Username and Password are case sensitive and may contain any characters"
        '
        'txtWebsitePassword
        '
        Me.txtWebsitePassword.Location = New System.Drawing.Point(132, 53)
        Me.txtWebsitePassword.Name = "txtWebsitePassword"
        Me.txtWebsitePassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtWebsitePassword.Size = New System.Drawing.Size(162, 20)
        Me.txtWebsitePassword.TabIndex = 3
        '
        'txtWebsiteUsername
        '
        Me.txtWebsiteUsername.Location = New System.Drawing.Point(132, 22)
        Me.txtWebsiteUsername.Name = "txtWebsiteUsername"
        Me.txtWebsiteUsername.Size = New System.Drawing.Size(162, 20)
        Me.txtWebsiteUsername.TabIndex = 2
        '
        'LabelControl83
        '
        Me.LabelControl83.Location = New System.Drawing.Point(35, 56)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl83.TabIndex = 1
        Me.LabelControl83.Text = "Password"
        '
        'LabelControl82
        '
        Me.LabelControl82.Location = New System.Drawing.Point(35, 25)
        Me.LabelControl82.Name = "LabelControl82"
        Me.LabelControl82.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl82.TabIndex = 0
        Me.LabelControl82.Text = "Username"
        '
        'ckRequireLogonToWebsite
        '
        Me.ckRequireLogonToWebsite.Location = New System.Drawing.Point(68, 91)
        Me.ckRequireLogonToWebsite.Name = "ckRequireLogonToWebsite"
        Me.ckRequireLogonToWebsite.Properties.Caption = "Require logon to website?"
        Me.ckRequireLogonToWebsite.Size = New System.Drawing.Size(252, 19)
        Me.ckRequireLogonToWebsite.TabIndex = 0
        '
        'tbFeaturedProperties
        '
        Me.tbFeaturedProperties.Controls.Add(Me.GroupControl3)
        Me.tbFeaturedProperties.Controls.Add(Me.PanelControl2)
        Me.tbFeaturedProperties.Image = My.Resources.Resources.navPropertyDetalsIcon16
        Me.tbFeaturedProperties.Name = "tbFeaturedProperties"
        Me.tbFeaturedProperties.Size = New System.Drawing.Size(1211, 793)
        Me.tbFeaturedProperties.Text = "Featured Properties"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.txtFeaturedPropertyHTML)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(356, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(855, 793)
        Me.GroupControl3.TabIndex = 6
        Me.GroupControl3.Text = "Featured Property HTML Template"
        '
        'txtFeaturedPropertyHTML
        '
        Me.txtFeaturedPropertyHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFeaturedPropertyHTML.Location = New System.Drawing.Point(2, 21)
        Me.txtFeaturedPropertyHTML.Name = "txtFeaturedPropertyHTML"
        Me.txtFeaturedPropertyHTML.Size = New System.Drawing.Size(851, 770)
        Me.txtFeaturedPropertyHTML.TabIndex = 3
        Me.txtFeaturedPropertyHTML.UseOptimizedRendering = True
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GroupControl4)
        Me.PanelControl2.Controls.Add(Me.btnClearFP6)
        Me.PanelControl2.Controls.Add(Me.btnClearFP5)
        Me.PanelControl2.Controls.Add(Me.btnClearFP4)
        Me.PanelControl2.Controls.Add(Me.btnClearFP3)
        Me.PanelControl2.Controls.Add(Me.btnClearFP2)
        Me.PanelControl2.Controls.Add(Me.btnClearFP1)
        Me.PanelControl2.Controls.Add(Me.LabelControl66)
        Me.PanelControl2.Controls.Add(Me.LabelControl65)
        Me.PanelControl2.Controls.Add(Me.gleFeaturedProperty2)
        Me.PanelControl2.Controls.Add(Me.LabelControl64)
        Me.PanelControl2.Controls.Add(Me.gleFeaturedProperty3)
        Me.PanelControl2.Controls.Add(Me.LabelControl63)
        Me.PanelControl2.Controls.Add(Me.gleFeaturedProperty4)
        Me.PanelControl2.Controls.Add(Me.LabelControl62)
        Me.PanelControl2.Controls.Add(Me.gleFeaturedProperty5)
        Me.PanelControl2.Controls.Add(Me.LabelControl61)
        Me.PanelControl2.Controls.Add(Me.gleFeaturedProperty6)
        Me.PanelControl2.Controls.Add(Me.LabelControl60)
        Me.PanelControl2.Controls.Add(Me.gleFeaturedProperty1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(356, 793)
        Me.PanelControl2.TabIndex = 4
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.LabelControl71)
        Me.GroupControl4.Controls.Add(Me.LabelControl70)
        Me.GroupControl4.Controls.Add(Me.LabelControl69)
        Me.GroupControl4.Controls.Add(Me.LabelControl68)
        Me.GroupControl4.Controls.Add(Me.LabelControl67)
        Me.GroupControl4.Location = New System.Drawing.Point(11, 266)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(326, 123)
        Me.GroupControl4.TabIndex = 19
        Me.GroupControl4.Text = "HTML Tags for Template"
        '
        'LabelControl71
        '
        Me.LabelControl71.Location = New System.Drawing.Point(14, 44)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(162, 13)
        Me.LabelControl71.TabIndex = 4
        Me.LabelControl71.Text = "[propertyname] = Property Name"
        '
        'LabelControl70
        '
        Me.LabelControl70.Location = New System.Drawing.Point(14, 82)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(172, 13)
        Me.LabelControl70.TabIndex = 3
        Me.LabelControl70.Text = "[propertylink] = Link to Details Page"
        '
        'LabelControl69
        '
        Me.LabelControl69.Location = New System.Drawing.Point(14, 101)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(156, 13)
        Me.LabelControl69.TabIndex = 2
        Me.LabelControl69.Text = "[imageurl] = URL to Front Image"
        '
        'LabelControl68
        '
        Me.LabelControl68.Location = New System.Drawing.Point(14, 63)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl68.TabIndex = 1
        Me.LabelControl68.Text = "[bullets] = Bullets"
        '
        'LabelControl67
        '
        Me.LabelControl67.Location = New System.Drawing.Point(14, 25)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(128, 13)
        Me.LabelControl67.TabIndex = 0
        Me.LabelControl67.Text = "[propertyid] = Property ID"
        '
        'btnClearFP6
        '
        Me.btnClearFP6.Location = New System.Drawing.Point(298, 228)
        Me.btnClearFP6.Name = "btnClearFP6"
        Me.btnClearFP6.Size = New System.Drawing.Size(39, 17)
        Me.btnClearFP6.TabIndex = 18
        Me.btnClearFP6.Text = "Clear"
        '
        'btnClearFP5
        '
        Me.btnClearFP5.Location = New System.Drawing.Point(298, 201)
        Me.btnClearFP5.Name = "btnClearFP5"
        Me.btnClearFP5.Size = New System.Drawing.Size(39, 17)
        Me.btnClearFP5.TabIndex = 17
        Me.btnClearFP5.Text = "Clear"
        '
        'btnClearFP4
        '
        Me.btnClearFP4.Location = New System.Drawing.Point(298, 175)
        Me.btnClearFP4.Name = "btnClearFP4"
        Me.btnClearFP4.Size = New System.Drawing.Size(39, 17)
        Me.btnClearFP4.TabIndex = 16
        Me.btnClearFP4.Text = "Clear"
        '
        'btnClearFP3
        '
        Me.btnClearFP3.Location = New System.Drawing.Point(298, 150)
        Me.btnClearFP3.Name = "btnClearFP3"
        Me.btnClearFP3.Size = New System.Drawing.Size(39, 17)
        Me.btnClearFP3.TabIndex = 15
        Me.btnClearFP3.Text = "Clear"
        '
        'btnClearFP2
        '
        Me.btnClearFP2.Location = New System.Drawing.Point(298, 123)
        Me.btnClearFP2.Name = "btnClearFP2"
        Me.btnClearFP2.Size = New System.Drawing.Size(39, 17)
        Me.btnClearFP2.TabIndex = 14
        Me.btnClearFP2.Text = "Clear"
        '
        'btnClearFP1
        '
        Me.btnClearFP1.Location = New System.Drawing.Point(298, 97)
        Me.btnClearFP1.Name = "btnClearFP1"
        Me.btnClearFP1.Size = New System.Drawing.Size(39, 17)
        Me.btnClearFP1.TabIndex = 13
        Me.btnClearFP1.Text = "Clear"
        '
        'LabelControl66
        '
        Me.LabelControl66.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl66.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl66.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl66.Location = New System.Drawing.Point(9, 23)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(328, 54)
        Me.LabelControl66.TabIndex = 12
        Me.LabelControl66.Text = resources.GetString("LabelControl66.Text")
        '
        'LabelControl65
        '
        Me.LabelControl65.Location = New System.Drawing.Point(11, 126)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl65.TabIndex = 10
        Me.LabelControl65.Text = "Featured Property 2"
        '
        'gleFeaturedProperty2
        '
        Me.gleFeaturedProperty2.EditValue = 0
        Me.gleFeaturedProperty2.Location = New System.Drawing.Point(129, 122)
        Me.gleFeaturedProperty2.Name = "gleFeaturedProperty2"
        Me.gleFeaturedProperty2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.gleFeaturedProperty2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleFeaturedProperty2.Properties.DisplayMember = "PropertyName"
        Me.gleFeaturedProperty2.Properties.NullText = "No property selected"
        Me.gleFeaturedProperty2.Properties.ValueMember = "ID"
        Me.gleFeaturedProperty2.Properties.View = Me.GridView6
        Me.gleFeaturedProperty2.Size = New System.Drawing.Size(163, 20)
        Me.gleFeaturedProperty2.TabIndex = 11
        '
        'GridView6
        '
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13})
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView6.OptionsView.EnableAppearanceOddRow = True
        Me.GridView6.OptionsView.ShowAutoFilterRow = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        Me.GridView6.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn13, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Property"
        Me.GridColumn13.FieldName = "PropertyName"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.ShowCaption = False
        Me.GridColumn13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        '
        'LabelControl64
        '
        Me.LabelControl64.Location = New System.Drawing.Point(11, 152)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl64.TabIndex = 8
        Me.LabelControl64.Text = "Featured Property 3"
        '
        'gleFeaturedProperty3
        '
        Me.gleFeaturedProperty3.EditValue = 0
        Me.gleFeaturedProperty3.Location = New System.Drawing.Point(129, 148)
        Me.gleFeaturedProperty3.Name = "gleFeaturedProperty3"
        Me.gleFeaturedProperty3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.gleFeaturedProperty3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleFeaturedProperty3.Properties.DisplayMember = "PropertyName"
        Me.gleFeaturedProperty3.Properties.NullText = "No property selected"
        Me.gleFeaturedProperty3.Properties.ValueMember = "ID"
        Me.gleFeaturedProperty3.Properties.View = Me.GridView5
        Me.gleFeaturedProperty3.Size = New System.Drawing.Size(163, 20)
        Me.gleFeaturedProperty3.TabIndex = 9
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12})
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.EnableAppearanceOddRow = True
        Me.GridView5.OptionsView.ShowAutoFilterRow = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn12, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Property"
        Me.GridColumn12.FieldName = "PropertyName"
        Me.GridColumn12.Name = "GridColumn12"

    End Sub

End Class
