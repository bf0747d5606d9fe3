' Defines a DevExpress report that prints one property's details and then a grid of its images.
' The report header has three light-yellow title bars: property manager details, property details
' and images. Beside them sit caption labels and empty lbl and ck controls, which get no text,
' binding or checked state in this layout. The detail band repeats once per row of the Images data
' member, sorted ascending by SortOrder, three columns across then down. The top margin shows a
' fixed heading, a page-of-total counter and the print date and time.
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class QuaraVanViewPropertyDetailReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Builds every band and control through InitializeComponent, and the Friend fields stay
    ''' Nothing until it returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Releases the component container only on explicit disposal, not during finalization,
        ' while the base report always releases its own resources afterwards.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ckPool = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel3 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPropertyID = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBedrooms = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.pnlPhotoTitle = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ckGamesRoom = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.lblMCCompanyName = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPropertyName = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMCContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblClassification = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ckGasFree = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.ckSpa = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCommunity = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBathrooms = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPropertyAddress = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMCEmail = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMCPhone = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel2 = New DevExpress.XtraReports.UI.XRPanel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'XrLabel28
        '
        Me.XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(343.75!, 207.0001!)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel28.SizeF = New System.Drawing.SizeF(113.5415!, 19.79166!)
        Me.XrLabel28.Text = "Community"
        '
        'ckPool
        '
        Me.ckPool.LocationFloat = New DevExpress.Utils.PointFloat(343.7497!, 237.2086!)
        Me.ckPool.Name = "ckPool"
        Me.ckPool.SizeF = New System.Drawing.SizeF(54.16684!, 19.79166!)
        Me.ckPool.Text = "Pool"
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.XrPageInfo2, Me.XrLabel2})
        Me.TopMargin.HeightF = 81.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Format = "Page {0} of {1}"
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(345.8332!, 46.0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(530.0417!, 46.0!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo2.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(173.9583!, 25.0!)
        Me.XrPageInfo2.StylePriority.UseTextAlignment = False
        Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 46.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(288.5417!, 25.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Cylavio Reservation Services"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPictureBox1, Me.XrLabel1})
        Me.Detail.HeightF = 159.0!
        Me.Detail.KeepTogether = True
        Me.Detail.MultiColumn.ColumnCount = 3
        Me.Detail.MultiColumn.Layout = DevExpress.XtraPrinting.ColumnLayout.AcrossThenDown
        Me.Detail.MultiColumn.Mode = DevExpress.XtraReports.UI.MultiColumnMode.UseColumnCount
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SortOrder", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.XrPictureBox1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("ImageUrl", Nothing, "Images.ImageURL")})
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(12.5!, 0.0!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(200.0!, 134.0!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'XrLabel1
        '
        Me.XrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Images.Description")})
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(12.5!, 134.0!)
        Me.XrLabel1.Multiline = True
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(200.0!, 25.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "XrLabel1"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrPanel3
        '
        Me.XrPanel3.BackColor = System.Drawing.Color.LightYellow
        Me.XrPanel3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel16})
        Me.XrPanel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 105.9584!)
        Me.XrPanel3.Name = "XrPanel3"
        Me.XrPanel3.SizeF = New System.Drawing.SizeF(704.0!, 29.16667!)
        Me.XrPanel3.StylePriority.UseBackColor = False
        '
        'XrLabel16
        '
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(12.5!, 7.0!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(359.375!, 16.66667!)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.Text = "Property Details"
        '
        'lblPropertyID
        '
        Me.lblPropertyID.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 145.5417!)
        Me.lblPropertyID.Name = "lblPropertyID"
        Me.lblPropertyID.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPropertyID.SizeF = New System.Drawing.SizeF(212.5!, 19.79169!)
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 5.999974!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(294.7917!, 16.66667!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = "Property Manager Details"
        '
        'lblBedrooms
        '
        Me.lblBedrooms.LocationFloat = New DevExpress.Utils.PointFloat(112.4999!, 175.7501!)
        Me.lblBedrooms.Name = "lblBedrooms"
        Me.lblBedrooms.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblBedrooms.SizeF = New System.Drawing.SizeF(212.5!, 19.79166!)
        '
        'XrLabel15
        '
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(343.7498!, 72.9167!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel15.Text = "Email"
        '
        'pnlPhotoTitle
        '
        Me.pnlPhotoTitle.BackColor = System.Drawing.Color.LightYellow
        Me.pnlPhotoTitle.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel24})
        Me.pnlPhotoTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 263.0003!)
        Me.pnlPhotoTitle.Name = "pnlPhotoTitle"
        Me.pnlPhotoTitle.SizeF = New System.Drawing.SizeF(704.0!, 29.16667!)
        Me.pnlPhotoTitle.StylePriority.UseBackColor = False
        '
        'XrLabel24
        '
        Me.XrLabel24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(12.5!, 7.0!)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(359.375!, 16.66667!)
        Me.XrLabel24.StylePriority.UseFont = False
        Me.XrLabel24.Text = "Images"
        '
        'ckGamesRoom
        '
        Me.ckGamesRoom.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 237.2086!)
        Me.ckGamesRoom.Name = "ckGamesRoom"
        Me.ckGamesRoom.SizeF = New System.Drawing.SizeF(112.5!, 19.79169!)
        Me.ckGamesRoom.Text = "Games Room"
        '
        'lblMCCompanyName
        '
        Me.lblMCCompanyName.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 41.6667!)
        Me.lblMCCompanyName.Name = "lblMCCompanyName"
        Me.lblMCCompanyName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMCCompanyName.SizeF = New System.Drawing.SizeF(212.4999!, 19.79166!)
        '
        'lblPropertyName
        '
        Me.lblPropertyName.LocationFloat = New DevExpress.Utils.PointFloat(468.75!, 145.5417!)
        Me.lblPropertyName.Name = "lblPropertyName"
        Me.lblPropertyName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPropertyName.SizeF = New System.Drawing.SizeF(219.0!, 19.79169!)
        '
        'lblMCContact
        '
        Me.lblMCContact.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 41.6667!)
        Me.lblMCContact.Name = "lblMCContact"
        Me.lblMCContact.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMCContact.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'XrLabel14
        '
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(343.7499!, 41.6667!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel14.Text = "Contact"
        '
        'lblClassification
        '
        Me.lblClassification.LocationFloat = New DevExpress.Utils.PointFloat(112.4999!, 237.2086!)
        Me.lblClassification.Name = "lblClassification"
        Me.lblClassification.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblClassification.SizeF = New System.Drawing.SizeF(169.7917!, 19.79166!)
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pnlPhotoTitle, Me.ckGasFree, Me.ckGamesRoom, Me.ckSpa, Me.lblClassification, Me.XrLabel30, Me.lblCommunity, Me.XrLabel28, Me.lblBathrooms, Me.XrLabel26, Me.lblBedrooms, Me.XrLabel22, Me.lblPropertyAddress, Me.XrLabel18, Me.XrLabel19, Me.lblPropertyName, Me.lblPropertyID, Me.XrLabel17, Me.XrPanel3, Me.lblMCEmail, Me.XrLabel15, Me.lblMCPhone, Me.XrLabel13, Me.XrLabel14, Me.lblMCContact, Me.lblMCCompanyName, Me.XrLabel12, Me.XrPanel2, Me.ckPool})
        Me.ReportHeader.HeightF = 298.2917!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ckGasFree
        '
        Me.ckGasFree.LocationFloat = New DevExpress.Utils.PointFloat(605.0417!, 237.2086!)
        Me.ckGasFree.Name = "ckGasFree"
        Me.ckGasFree.SizeF = New System.Drawing.SizeF(98.95819!, 19.79166!)
        Me.ckGasFree.Text = "Gas Free"
        '
        'ckSpa
        '
        Me.ckSpa.LocationFloat = New DevExpress.Utils.PointFloat(409.3748!, 237.2086!)
        Me.ckSpa.Name = "ckSpa"
        Me.ckSpa.SizeF = New System.Drawing.SizeF(47.91678!, 19.79166!)
        Me.ckSpa.Text = "Spa"
        '
        'XrLabel30
        '
        Me.XrLabel30.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 237.2086!)
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel30.SizeF = New System.Drawing.SizeF(89.58334!, 19.79166!)
        Me.XrLabel30.Text = "Classification"
        '
        'lblCommunity
        '
        Me.lblCommunity.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 207.0001!)
        Me.lblCommunity.Name = "lblCommunity"
        Me.lblCommunity.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCommunity.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'lblBathrooms
        '
        Me.lblBathrooms.LocationFloat = New DevExpress.Utils.PointFloat(112.4999!, 205.9586!)
        Me.lblBathrooms.Name = "lblBathrooms"
        Me.lblBathrooms.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblBathrooms.SizeF = New System.Drawing.SizeF(212.5!, 19.79166!)
        '
        'XrLabel26
        '
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 205.9586!)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(89.58334!, 19.79166!)
        Me.XrLabel26.Text = "Bathrooms"
        '
        'XrLabel22
        '
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.7501!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(89.58334!, 19.79166!)
        Me.XrLabel22.Text = "Bedrooms"
        '
        'lblPropertyAddress
        '
        Me.lblPropertyAddress.AutoWidth = True
        Me.lblPropertyAddress.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 175.7501!)
        Me.lblPropertyAddress.Multiline = True
        Me.lblPropertyAddress.Name = "lblPropertyAddress"
        Me.lblPropertyAddress.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPropertyAddress.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'XrLabel18
        '
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(343.7499!, 175.75!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(113.5417!, 19.79169!)
        Me.XrLabel18.Text = "Address"
        '
        'XrLabel19
        '
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(343.75!, 145.5417!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(113.5417!, 19.79169!)
        Me.XrLabel19.Text = "Property Name"
        '
        'XrLabel17
        '
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 145.5417!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel17.Text = "Property ID"
        '
        'lblMCEmail
        '
        Me.lblMCEmail.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 72.9167!)
        Me.lblMCEmail.Name = "lblMCEmail"
        Me.lblMCEmail.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMCEmail.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'lblMCPhone
        '
        Me.lblMCPhone.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 72.9167!)
        Me.lblMCPhone.Name = "lblMCPhone"
        Me.lblMCPhone.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMCPhone.SizeF = New System.Drawing.SizeF(212.4999!, 19.79166!)
        '
        'XrLabel13
        '
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 72.9167!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel13.Text = "Phone"
        '
        'XrLabel12
        '
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 41.6667!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel12.Text = "Company"
        '
        'XrPanel2
        '
        Me.XrPanel2.BackColor = System.Drawing.Color.LightYellow
        Me.XrPanel2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel11})
        Me.XrPanel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrPanel2.Name = "XrPanel2"
        Me.XrPanel2.SizeF = New System.Drawing.SizeF(704.0!, 29.16667!)
        Me.XrPanel2.StylePriority.UseBackColor = False
        '
        'BottomMargin
        '
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'QuaraVanViewPropertyDetailReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader})
        Me.DataMember = "Images"
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(76, 70, 81, 100)
        Me.Version = "10.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' These Friend WithEvents fields let other code in the assembly fill the empty labels and
    ''' check boxes and handle their events.
    ''' </summary>
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ckPool As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Each image cell is 200 wide at x 12.5, so it ends at 212.5, inside a column of about 234.7
    ''' (704 split three ways). The 134-high picture plus the 25-high caption below it equals the
    ''' 159 detail height, and KeepTogether keeps the pair on one page.
    ''' </summary>
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPanel3 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPropertyID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBedrooms As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents pnlPhotoTitle As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ckGamesRoom As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents lblMCCompanyName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPropertyName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMCContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblClassification As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ckGasFree As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents ckSpa As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents XrLabel30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCommunity As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBathrooms As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPropertyAddress As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMCEmail As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMCPhone As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPanel2 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
End Class
