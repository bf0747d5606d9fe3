<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EscrowMonthly
    Inherits DevExpress.XtraReports.UI.XtraReport

    'EscrowMonthly overrides dispose to clean up the component list.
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
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Credit0 = New DevExpress.XtraReports.UI.FormattingRule
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Debit0 = New DevExpress.XtraReports.UI.FormattingRule
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.picLogo = New DevExpress.XtraReports.UI.XRPictureBox
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.txtHeaderText = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.txtOwnerDetails = New DevExpress.XtraReports.UI.XRLabel
        Me.txtReportTitle = New DevExpress.XtraReports.UI.XRLabel
        Me.txtProperty = New DevExpress.XtraReports.UI.XRLabel
        Me.txtBalanceBroughtForward = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.pnlCardPayment = New DevExpress.XtraReports.UI.XRPanel
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPaymentURL = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine
        Me.txtPaymentDue = New DevExpress.XtraReports.UI.XRLabel
        Me.txtDueToFromOwnerText = New DevExpress.XtraReports.UI.XRLabel
        Me.txtMinimumAccountBalance = New DevExpress.XtraReports.UI.XRLabel
        Me.txtEndingBalance = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.txtEndingBalanceLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.SRInvoices = New DevExpress.XtraReports.UI.XRSubreport
        Me.txtFooter = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel3, Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrLabel8})
        Me.Detail.HeightF = 17.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Escrow.StatementDate", "{0:MMM dd, yyyy}")})
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(100.0!, 14.99999!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "XrLabel3"
        '
        'XrLabel5
        '
        Me.XrLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Escrow.Description")})
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(110.4167!, 0.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(248.9583!, 14.99999!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "XrLabel5"
        '
        'XrLabel6
        '
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Escrow.CategoryName")})
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(361.0001!, 0.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(173.9584!, 14.99999!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "XrLabel6"
        Me.XrLabel6.WordWrap = False
        '
        'XrLabel7
        '
        Me.XrLabel7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Escrow.Credit")})
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel7.FormattingRules.Add(Me.Credit0)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(562.1667!, 0.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(68.74991!, 14.99999!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n2}"
        Me.XrLabel7.Summary = XrSummary2
        Me.XrLabel7.Text = "XrLabel7"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Credit0
        '
        Me.Credit0.Condition = "[Credit] == 0"
        Me.Credit0.Formatting.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.Credit0.Name = "Credit0"
        '
        'XrLabel8
        '
        Me.XrLabel8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Escrow.Debit")})
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel8.FormattingRules.Add(Me.Debit0)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(641.3333!, 0.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(66.66669!, 14.99999!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:n2}"
        Me.XrLabel8.Summary = XrSummary1
        Me.XrLabel8.Text = "XrLabel8"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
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
        Me.TopMargin.HeightF = 88.0!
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
        Me.XrPageInfo2.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(210.4166!, 19.79167!)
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
        Me.picLogo.ImageUrl = "http://www.rentals.example/properties/11006/images/logo.jpg"
        Me.picLogo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.SizeF = New System.Drawing.SizeF(450.0!, 125.0!)
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 65.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtHeaderText
        '
        Me.txtHeaderText.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtHeaderText.LocationFloat = New DevExpress.Utils.PointFloat(458.3756!, 0.0!)
        Me.txtHeaderText.Multiline = True
        Me.txtHeaderText.Name = "txtHeaderText"
        Me.txtHeaderText.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtHeaderText.SizeF = New System.Drawing.SizeF(259.6243!, 125.0!)
        Me.txtHeaderText.StylePriority.UseFont = False
        Me.txtHeaderText.StylePriority.UseTextAlignment = False
        Me.txtHeaderText.Text = "txtHeaderText"
        Me.txtHeaderText.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.txtHeaderText.WordWrap = False
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtOwnerDetails, Me.txtReportTitle, Me.picLogo, Me.txtHeaderText, Me.txtProperty, Me.txtBalanceBroughtForward})
        Me.ReportHeader.HeightF = 274.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'txtOwnerDetails
        '
        Me.txtOwnerDetails.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 184.625!)
        Me.txtOwnerDetails.Multiline = True
        Me.txtOwnerDetails.Name = "txtOwnerDetails"
        Me.txtOwnerDetails.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtOwnerDetails.SizeF = New System.Drawing.SizeF(359.375!, 84.4167!)
        Me.txtOwnerDetails.StylePriority.UseTextAlignment = False
        Me.txtOwnerDetails.Text = "Sample Owner" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "100 Example Lane" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Example Lakes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sampletown" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Florida 00000"
        Me.txtOwnerDetails.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtOwnerDetails.WordWrap = False
        '
        'txtReportTitle
        '
        Me.txtReportTitle.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtReportTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 153.2916!)
        Me.txtReportTitle.Name = "txtReportTitle"
        Me.txtReportTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtReportTitle.SizeF = New System.Drawing.SizeF(359.375!, 19.79167!)
        Me.txtReportTitle.StylePriority.UseFont = False
        Me.txtReportTitle.Text = "Owner Account for April 2010"
        '
        'txtProperty
        '
        Me.txtProperty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtProperty.LocationFloat = New DevExpress.Utils.PointFloat(361.0001!, 153.2916!)
        Me.txtProperty.Name = "txtProperty"
        Me.txtProperty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtProperty.SizeF = New System.Drawing.SizeF(356.9998!, 19.7917!)
        Me.txtProperty.StylePriority.UseFont = False
        Me.txtProperty.Text = "Property:"
        '
        'txtBalanceBroughtForward
        '
        Me.txtBalanceBroughtForward.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBalanceBroughtForward.LocationFloat = New DevExpress.Utils.PointFloat(472.5421!, 249.25!)
        Me.txtBalanceBroughtForward.Name = "txtBalanceBroughtForward"
        Me.txtBalanceBroughtForward.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtBalanceBroughtForward.SizeF = New System.Drawing.SizeF(236.4582!, 19.79166!)
        Me.txtBalanceBroughtForward.StylePriority.UseFont = False
        Me.txtBalanceBroughtForward.StylePriority.UseTextAlignment = False
        Me.txtBalanceBroughtForward.Text = "Balance brought forward: $1000.00"
        Me.txtBalanceBroughtForward.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageHeader
        '
        Me.PageHeader.HeightF = 1.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLabel12
        '
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(641.3334!, 0.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(66.66663!, 14.99999!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "Debit"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(562.1667!, 0.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(68.74997!, 14.99999!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Credit"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(361.0001!, 0.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(100.0!, 14.99999!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = "Category"
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(110.4167!, 6.357829E-05!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(100.0!, 14.99999!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Description"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(100.0!, 14.99999!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Date"
        '
        'XrLine2
        '
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 15.00003!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(717.9999!, 12.5!)
        '
        'XrLabel13
        '
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Escrow.Debit")})
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(641.3334!, 22.49998!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(66.66656!, 14.5833!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:n2}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel13.Summary = XrSummary3
        Me.XrLabel13.Text = "XrLabel13"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel14
        '
        Me.XrLabel14.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Escrow.Credit")})
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(562.1668!, 22.49998!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(68.75003!, 14.5833!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n2}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel14.Summary = XrSummary4
        Me.XrLabel14.Text = "XrLabel14"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1, Me.pnlCardPayment, Me.XrLine3, Me.txtPaymentDue, Me.txtDueToFromOwnerText, Me.txtMinimumAccountBalance, Me.txtEndingBalance, Me.XrLabel16, Me.XrLabel15, Me.XrLabel14, Me.XrLabel13, Me.txtEndingBalanceLabel})
        Me.GroupFooter1.HeightF = 198.9167!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'pnlCardPayment
        '
        Me.pnlCardPayment.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel18, Me.lblPaymentURL})
        Me.pnlCardPayment.LocationFloat = New DevExpress.Utils.PointFloat(1.041762!, 153.7083!)
        Me.pnlCardPayment.Name = "pnlCardPayment"
        Me.pnlCardPayment.SizeF = New System.Drawing.SizeF(706.9582!, 45.20834!)
        '
        'XrLabel18
        '
        Me.XrLabel18.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 0.0!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(292.7083!, 19.79167!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.Text = "Use link below to make a payment by card"
        '
        'lblPaymentURL
        '
        Me.lblPaymentURL.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPaymentURL.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 19.79167!)
        Me.lblPaymentURL.Name = "lblPaymentURL"
        Me.lblPaymentURL.NavigateUrl = "http://secure.payments.example"
        Me.lblPaymentURL.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPaymentURL.SizeF = New System.Drawing.SizeF(696.9582!, 18.29175!)
        Me.lblPaymentURL.StylePriority.UseFont = False
        Me.lblPaymentURL.Text = "http://secure.payments.example"
        '
        'XrLine3
        '
        Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(446.5005!, 39.08331!)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.SizeF = New System.Drawing.SizeF(262.4998!, 2.0!)
        '
        'txtPaymentDue
        '
        Me.txtPaymentDue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtPaymentDue.LocationFloat = New DevExpress.Utils.PointFloat(631.9586!, 128.7083!)
        Me.txtPaymentDue.Name = "txtPaymentDue"
        Me.txtPaymentDue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPaymentDue.SizeF = New System.Drawing.SizeF(78.45746!, 25.00002!)
        Me.txtPaymentDue.StylePriority.UseFont = False
        Me.txtPaymentDue.StylePriority.UseTextAlignment = False
        Me.txtPaymentDue.Text = "$0.00"
        Me.txtPaymentDue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtDueToFromOwnerText
        '
        Me.txtDueToFromOwnerText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDueToFromOwnerText.LocationFloat = New DevExpress.Utils.PointFloat(415.2915!, 128.7083!)
        Me.txtDueToFromOwnerText.Name = "txtDueToFromOwnerText"
        Me.txtDueToFromOwnerText.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDueToFromOwnerText.SizeF = New System.Drawing.SizeF(216.6671!, 25.00001!)
        Me.txtDueToFromOwnerText.StylePriority.UseFont = False
        Me.txtDueToFromOwnerText.StylePriority.UseTextAlignment = False
        Me.txtDueToFromOwnerText.Text = "Payment due by owner"
        Me.txtDueToFromOwnerText.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtMinimumAccountBalance
        '
        Me.txtMinimumAccountBalance.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMinimumAccountBalance.LocationFloat = New DevExpress.Utils.PointFloat(631.9586!, 99.70831!)
        Me.txtMinimumAccountBalance.Name = "txtMinimumAccountBalance"
        Me.txtMinimumAccountBalance.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtMinimumAccountBalance.SizeF = New System.Drawing.SizeF(78.4577!, 25.0!)
        Me.txtMinimumAccountBalance.StylePriority.UseFont = False
        Me.txtMinimumAccountBalance.StylePriority.UseTextAlignment = False
        Me.txtMinimumAccountBalance.Text = "$0.00"
        Me.txtMinimumAccountBalance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtEndingBalance
        '
        Me.txtEndingBalance.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtEndingBalance.LocationFloat = New DevExpress.Utils.PointFloat(631.9586!, 74.70831!)
        Me.txtEndingBalance.Name = "txtEndingBalance"
        Me.txtEndingBalance.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtEndingBalance.SizeF = New System.Drawing.SizeF(78.4577!, 25.0!)
        Me.txtEndingBalance.StylePriority.UseFont = False
        Me.txtEndingBalance.StylePriority.UseTextAlignment = False
        Me.txtEndingBalance.Text = "$0.00"
        Me.txtEndingBalance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel16
        '
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(467.3752!, 99.70831!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(164.5834!, 25.0!)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "Minimum Account Balance"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel15
        '
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(447.5835!, 22.49998!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(100.0!, 14.58333!)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.Text = "Totals"
        '
        'txtEndingBalanceLabel
        '
        Me.txtEndingBalanceLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtEndingBalanceLabel.LocationFloat = New DevExpress.Utils.PointFloat(519.4586!, 74.70831!)
        Me.txtEndingBalanceLabel.Name = "txtEndingBalanceLabel"
        Me.txtEndingBalanceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtEndingBalanceLabel.SizeF = New System.Drawing.SizeF(111.4583!, 25.0!)
        Me.txtEndingBalanceLabel.StylePriority.UseFont = False
        Me.txtEndingBalanceLabel.StylePriority.UseTextAlignment = False
        Me.txtEndingBalanceLabel.Text = "Ending Balance"
        Me.txtEndingBalanceLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SRInvoices})
        Me.ReportFooter.HeightF = 41.0!
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.ReportFooter.PrintAtBottom = True
        '
        'SRInvoices
        '
        Me.SRInvoices.Id = 0
        Me.SRInvoices.LocationFloat = New DevExpress.Utils.PointFloat(1.041762!, 0.0!)
        Me.SRInvoices.Name = "SRInvoices"
        Me.SRInvoices.ReportSource = New PelveNex.InvoiceScanReport
        Me.SRInvoices.SizeF = New System.Drawing.SizeF(716.9583!, 37.5!)
        '
        'txtFooter
        '
        Me.txtFooter.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.txtFooter.CanShrink = True
        Me.txtFooter.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtFooter.Multiline = True
        Me.txtFooter.Name = "txtFooter"
        Me.txtFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtFooter.SizeF = New System.Drawing.SizeF(718.0!, 64.58334!)
        Me.txtFooter.StylePriority.UseBorders = False
        Me.txtFooter.StylePriority.UseTextAlignment = False
        Me.txtFooter.Text = "txtFooter"
        Me.txtFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtFooter})
        Me.PageFooter.HeightF = 69.79166!
        Me.PageFooter.Name = "PageFooter"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel4, Me.XrLine2, Me.XrLabel9, Me.XrLabel10, Me.XrLabel11, Me.XrLabel12})
        Me.GroupHeader1.HeightF = 33.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'XrLine1
        '
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(446.5005!, 12.5!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(262.4997!, 9.999983!)
        '
        'EscrowMonthly
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.PageHeader, Me.GroupFooter1, Me.ReportFooter, Me.PageFooter, Me.GroupHeader1})
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.Credit0, Me.Debit0})
        Me.Margins = New System.Drawing.Printing.Margins(67, 63, 88, 65)
        Me.Version = "13.2"
        Me.XmlDataPath = "C:\Users\ReportUser\AppData\Roaming\Cylavio\dsEscrow.xml"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents picLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents txtHeaderText As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents txtProperty As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents txtBalanceBroughtForward As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Credit0 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents Debit0 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtReportTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPaymentDue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDueToFromOwnerText As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtMinimumAccountBalance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEndingBalance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEndingBalanceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents txtFooter As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents txtOwnerDetails As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SRInvoices As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents pnlCardPayment As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPaymentURL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
End Class
