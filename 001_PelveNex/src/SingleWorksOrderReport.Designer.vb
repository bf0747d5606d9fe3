<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SingleWorksOrderReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.Credit0 = New DevExpress.XtraReports.UI.FormattingRule()
        Me.Debit0 = New DevExpress.XtraReports.UI.FormattingRule()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.picLogo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.txtHeaderText = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.lblPropertyID = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPhoneInstructions = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtStatus = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtTimeTaken = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtMileage = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCharge = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDescription = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtID = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtMCComments = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtOwnerComments = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAllocatedTo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEndDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtStartDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtProperty = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtReportTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Expanded = False
        Me.Detail.HeightF = 19.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.Detail.Visible = False
        '
        'Credit0
        '
        Me.Credit0.Condition = "[Credit] == 0"
        Me.Credit0.Formatting.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.Credit0.Name = "Credit0"
        '
        'Debit0
        '
        Me.Debit0.Condition = "[Debit] == 0"
        Me.Debit0.Formatting.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.Debit0.Name = "Debit0"
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo2, Me.XrLabel2, Me.XrPageInfo1, Me.XrLabel1})
        Me.TopMargin.HeightF = 102.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Format = "{0:MMMM dd, yyyy}"
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(86.45837!, 45.20833!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo2.PageInfo = CType(16, DevExpress.XtraPrinting.PageInfo)
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(105.2083!, 19.79167!)
        '
        'XrLabel2
        '
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1.041762!, 45.20833!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(73.95833!, 19.79167!)
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Print Date:"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(667.9999!, 45.20833!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(50.0!, 19.79167!)
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel1
        '
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(606.6249!, 45.20833!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(59.37506!, 19.79167!)
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Page"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'picLogo
        '
        Me.picLogo.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.picLogo.ImageUrl = "C:\Users\ReportDesigner\AppData\Local\Microsoft\Windows\Temporary Internet Files\Content.IE5" & _
            "\SCUI0HPP\logo[1].jpg"
        Me.picLogo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.SizeF = New System.Drawing.SizeF(450.0!, 125.0!)
        '
        'BottomMargin
        '
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtHeaderText
        '
        Me.txtHeaderText.LocationFloat = New DevExpress.Utils.PointFloat(467.3752!, 19.79167!)
        Me.txtHeaderText.Multiline = True
        Me.txtHeaderText.Name = "txtHeaderText"
        Me.txtHeaderText.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtHeaderText.SizeF = New System.Drawing.SizeF(240.6248!, 85.41667!)
        Me.txtHeaderText.StylePriority.UseTextAlignment = False
        Me.txtHeaderText.Text = "txtHeaderText"
        Me.txtHeaderText.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtHeaderText.WordWrap = False
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPropertyID, Me.lblPhoneInstructions, Me.txtStatus, Me.txtTimeTaken, Me.XrLabel11, Me.txtMileage, Me.XrLabel9, Me.txtCharge, Me.XrLabel8, Me.txtDescription, Me.XrLabel7, Me.txtID, Me.XrLabel5, Me.XrLabel6, Me.txtMCComments, Me.txtOwnerComments, Me.XrLabel4, Me.txtAllocatedTo, Me.txtEndDate, Me.txtLabel, Me.txtStartDate, Me.txtProperty, Me.txtReportTitle, Me.picLogo, Me.txtHeaderText, Me.XrLabel3, Me.XrLine1})
        Me.ReportHeader.HeightF = 888.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'lblPropertyID
        '
        Me.lblPropertyID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblPropertyID.LocationFloat = New DevExpress.Utils.PointFloat(467.3751!, 105.2083!)
        Me.lblPropertyID.Name = "lblPropertyID"
        Me.lblPropertyID.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPropertyID.SizeF = New System.Drawing.SizeF(240.6248!, 19.79168!)
        Me.lblPropertyID.StylePriority.UseFont = False
        Me.lblPropertyID.Text = "Property ID:"
        '
        'lblPhoneInstructions
        '
        Me.lblPhoneInstructions.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPhoneInstructions.LocationFloat = New DevExpress.Utils.PointFloat(6.041765!, 864.0417!)
        Me.lblPhoneInstructions.Multiline = True
        Me.lblPhoneInstructions.Name = "lblPhoneInstructions"
        Me.lblPhoneInstructions.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPhoneInstructions.SizeF = New System.Drawing.SizeF(701.9581!, 13.95831!)
        Me.lblPhoneInstructions.StylePriority.UseFont = False
        Me.lblPhoneInstructions.StylePriority.UseTextAlignment = False
        Me.lblPhoneInstructions.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtStatus
        '
        Me.txtStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtStatus.LocationFloat = New DevExpress.Utils.PointFloat(6.041765!, 275.0!)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtStatus.SizeF = New System.Drawing.SizeF(264.7916!, 23.0!)
        Me.txtStatus.StylePriority.UseFont = False
        Me.txtStatus.Text = "Status: "
        '
        'txtTimeTaken
        '
        Me.txtTimeTaken.LocationFloat = New DevExpress.Utils.PointFloat(501.7502!, 273.0!)
        Me.txtTimeTaken.Name = "txtTimeTaken"
        Me.txtTimeTaken.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtTimeTaken.SizeF = New System.Drawing.SizeF(84.37494!, 25.0!)
        Me.txtTimeTaken.StylePriority.UseTextAlignment = False
        Me.txtTimeTaken.Text = "-"
        Me.txtTimeTaken.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtTimeTaken.WordWrap = False
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(373.6252!, 275.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(92.70831!, 23.00003!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = "Time taken"
        '
        'txtMileage
        '
        Me.txtMileage.LocationFloat = New DevExpress.Utils.PointFloat(501.7502!, 248.0!)
        Me.txtMileage.Name = "txtMileage"
        Me.txtMileage.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtMileage.SizeF = New System.Drawing.SizeF(84.37497!, 25.0!)
        Me.txtMileage.StylePriority.UseTextAlignment = False
        Me.txtMileage.Text = "-"
        Me.txtMileage.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtMileage.WordWrap = False
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(373.6252!, 250.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(64.58334!, 25.0!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Mileage"
        '
        'txtCharge
        '
        Me.txtCharge.LocationFloat = New DevExpress.Utils.PointFloat(501.7502!, 223.0!)
        Me.txtCharge.Name = "txtCharge"
        Me.txtCharge.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCharge.SizeF = New System.Drawing.SizeF(84.37494!, 25.0!)
        Me.txtCharge.StylePriority.UseTextAlignment = False
        Me.txtCharge.Text = "-"
        Me.txtCharge.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtCharge.WordWrap = False
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(373.6252!, 225.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(64.58334!, 25.0!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "Charge"
        '
        'txtDescription
        '
        Me.txtDescription.CanGrow = False
        Me.txtDescription.LocationFloat = New DevExpress.Utils.PointFloat(6.041765!, 373.9583!)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDescription.SizeF = New System.Drawing.SizeF(701.9581!, 58.16678!)
        Me.txtDescription.Text = "Description"
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(6.041762!, 348.9583!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(126.0417!, 25.0!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "Description"
        '
        'txtID
        '
        Me.txtID.LocationFloat = New DevExpress.Utils.PointFloat(501.7502!, 200.0!)
        Me.txtID.Name = "txtID"
        Me.txtID.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtID.SizeF = New System.Drawing.SizeF(84.37494!, 23.00003!)
        Me.txtID.StylePriority.UseTextAlignment = False
        Me.txtID.Text = "-"
        Me.txtID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtID.WordWrap = False
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(373.6252!, 200.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(110.7498!, 25.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Work Order ID"
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(6.041765!, 598.9583!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(126.0417!, 25.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "MC Comments"
        '
        'txtMCComments
        '
        Me.txtMCComments.CanGrow = False
        Me.txtMCComments.LocationFloat = New DevExpress.Utils.PointFloat(6.041765!, 623.9583!)
        Me.txtMCComments.Multiline = True
        Me.txtMCComments.Name = "txtMCComments"
        Me.txtMCComments.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtMCComments.SizeF = New System.Drawing.SizeF(701.9583!, 217.7084!)
        Me.txtMCComments.Text = "MC Comments"
        '
        'txtOwnerComments
        '
        Me.txtOwnerComments.CanGrow = False
        Me.txtOwnerComments.LocationFloat = New DevExpress.Utils.PointFloat(6.041765!, 478.125!)
        Me.txtOwnerComments.Multiline = True
        Me.txtOwnerComments.Name = "txtOwnerComments"
        Me.txtOwnerComments.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtOwnerComments.SizeF = New System.Drawing.SizeF(701.9581!, 97.91669!)
        Me.txtOwnerComments.Text = "Owner Comments"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(6.041765!, 453.125!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(126.0417!, 25.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Owner Comments"
        '
        'txtAllocatedTo
        '
        Me.txtAllocatedTo.CanGrow = False
        Me.txtAllocatedTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAllocatedTo.LocationFloat = New DevExpress.Utils.PointFloat(180.9169!, 153.2916!)
        Me.txtAllocatedTo.Name = "txtAllocatedTo"
        Me.txtAllocatedTo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtAllocatedTo.SizeF = New System.Drawing.SizeF(527.0831!, 19.79166!)
        Me.txtAllocatedTo.StylePriority.UseFont = False
        Me.txtAllocatedTo.StylePriority.UseTextAlignment = False
        Me.txtAllocatedTo.Text = "Allocated to: "
        Me.txtAllocatedTo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtAllocatedTo.WordWrap = False
        '
        'txtEndDate
        '
        Me.txtEndDate.LocationFloat = New DevExpress.Utils.PointFloat(144.7917!, 225.0!)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtEndDate.SizeF = New System.Drawing.SizeF(126.0417!, 25.0!)
        Me.txtEndDate.Text = "-"
        Me.txtEndDate.WordWrap = False
        '
        'txtLabel
        '
        Me.txtLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtLabel.LocationFloat = New DevExpress.Utils.PointFloat(6.041762!, 225.0!)
        Me.txtLabel.Name = "txtLabel"
        Me.txtLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtLabel.SizeF = New System.Drawing.SizeF(126.0417!, 25.0!)
        Me.txtLabel.StylePriority.UseFont = False
        Me.txtLabel.Text = "End Date"
        '
        'txtStartDate
        '
        Me.txtStartDate.LocationFloat = New DevExpress.Utils.PointFloat(144.7917!, 200.0!)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtStartDate.SizeF = New System.Drawing.SizeF(126.0417!, 25.0!)
        Me.txtStartDate.Text = "-"
        Me.txtStartDate.WordWrap = False
        '
        'txtProperty
        '
        Me.txtProperty.CanGrow = False
        Me.txtProperty.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtProperty.LocationFloat = New DevExpress.Utils.PointFloat(467.3752!, 0.0!)
        Me.txtProperty.Name = "txtProperty"
        Me.txtProperty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtProperty.SizeF = New System.Drawing.SizeF(240.6248!, 19.79168!)
        Me.txtProperty.StylePriority.UseFont = False
        Me.txtProperty.Text = "Property"
        Me.txtProperty.WordWrap = False
        '
        'txtReportTitle
        '
        Me.txtReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtReportTitle.LocationFloat = New DevExpress.Utils.PointFloat(6.041762!, 153.2916!)
        Me.txtReportTitle.Name = "txtReportTitle"
        Me.txtReportTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtReportTitle.SizeF = New System.Drawing.SizeF(126.0417!, 19.79167!)
        Me.txtReportTitle.StylePriority.UseFont = False
        Me.txtReportTitle.Text = "Work Order"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(6.041762!, 200.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(126.0417!, 25.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Start / Due Date"
        '
        'XrLine1
        '
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(6.041765!, 312.5!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(708.9581!, 12.5!)
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.BorderWidth = 2.0!
        Me.XrCrossBandBox1.EndBand = Me.BottomMargin
        Me.XrCrossBandBox1.EndPointFloat = New DevExpress.Utils.PointFloat(1.041762!, 13.54167!)
        Me.XrCrossBandBox1.LocationFloat = New DevExpress.Utils.PointFloat(1.041762!, 142.7083!)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.ReportHeader
        Me.XrCrossBandBox1.StartPointFloat = New DevExpress.Utils.PointFloat(1.041762!, 142.7083!)
        Me.XrCrossBandBox1.WidthF = 716.9581!
        '
        'SingleWorksOrderReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader})
        Me.Bookmark = "Owner Account"
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.Credit0, Me.Debit0})
        Me.Margins = New System.Drawing.Printing.Margins(67, 65, 102, 100)
        Me.Version = "13.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents picLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents txtHeaderText As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Credit0 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents Debit0 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents txtReportTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtProperty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEndDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtStartDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtMCComments As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtOwnerComments As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAllocatedTo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDescription As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCharge As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtTimeTaken As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtMileage As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents txtStatus As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPhoneInstructions As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPropertyID As DevExpress.XtraReports.UI.XRLabel
End Class
