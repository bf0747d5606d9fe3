<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CRSAdminPrintProperty
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Report overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.pnlPhotoTitle = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ckGasFree = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.ckGamesRoom = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.ckSpa = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.lblClassification = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCommunity = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBathrooms = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBedrooms = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGC = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAC = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblLBC = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPropertyPhone = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPropertyAddress = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPropertyName = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPropertyID = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel3 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMCEmail = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMCPhone = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMCContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMCCompanyName = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel2 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNnights = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDepartureDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblArrivalDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGuestName = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCylavioBookingID = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTORef = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ckPool = New DevExpress.XtraReports.UI.XRCheckBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPictureBox1, Me.XrLabel1})
        Me.Detail.HeightF = 159.0!
        Me.Detail.MultiColumn.ColumnCount = 3
        Me.Detail.MultiColumn.Direction = DevExpress.XtraReports.UI.ColumnDirection.AcrossThenDown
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
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 100.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pnlPhotoTitle, Me.ckGasFree, Me.ckGamesRoom, Me.ckSpa, Me.lblClassification, Me.XrLabel30, Me.lblCommunity, Me.XrLabel28, Me.lblBathrooms, Me.XrLabel26, Me.lblBedrooms, Me.XrLabel22, Me.lblGC, Me.XrLabel25, Me.lblAC, Me.XrLabel23, Me.lblLBC, Me.XrLabel21, Me.lblPropertyPhone, Me.XrLabel20, Me.lblPropertyAddress, Me.XrLabel18, Me.XrLabel19, Me.lblPropertyName, Me.lblPropertyID, Me.XrLabel17, Me.XrPanel3, Me.lblMCEmail, Me.XrLabel15, Me.lblMCPhone, Me.XrLabel13, Me.XrLabel14, Me.lblMCContact, Me.lblMCCompanyName, Me.XrLabel12, Me.XrPanel2, Me.lblNnights, Me.XrLabel7, Me.XrLabel9, Me.lblDepartureDate, Me.XrLabel8, Me.lblArrivalDate, Me.lblGuestName, Me.XrLabel6, Me.lblCylavioBookingID, Me.XrLabel5, Me.lblTORef, Me.XrPanel1, Me.XrLabel4, Me.ckPool})
        Me.ReportHeader.HeightF = 541.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'pnlPhotoTitle
        '
        Me.pnlPhotoTitle.BackColor = System.Drawing.Color.LightYellow
        Me.pnlPhotoTitle.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel24})
        Me.pnlPhotoTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 504.5417!)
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
        Me.XrLabel24.Text = "Photographs of Allocated Property"
        '
        'ckGasFree
        '
        Me.ckGasFree.LocationFloat = New DevExpress.Utils.PointFloat(605.0418!, 468.4584!)
        Me.ckGasFree.Name = "ckGasFree"
        Me.ckGasFree.SizeF = New System.Drawing.SizeF(98.95819!, 19.79166!)
        Me.ckGasFree.Text = "Gas Free"
        '
        'ckGamesRoom
        '
        Me.ckGamesRoom.LocationFloat = New DevExpress.Utils.PointFloat(468.75!, 468.4584!)
        Me.ckGamesRoom.Name = "ckGamesRoom"
        Me.ckGamesRoom.SizeF = New System.Drawing.SizeF(112.5!, 19.79169!)
        Me.ckGamesRoom.Text = "Games Room"
        '
        'ckSpa
        '
        Me.ckSpa.LocationFloat = New DevExpress.Utils.PointFloat(409.3749!, 468.4584!)
        Me.ckSpa.Name = "ckSpa"
        Me.ckSpa.SizeF = New System.Drawing.SizeF(47.91678!, 19.79166!)
        Me.ckSpa.Text = "Spa"
        '
        'lblClassification
        '
        Me.lblClassification.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 468.4584!)
        Me.lblClassification.Name = "lblClassification"
        Me.lblClassification.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblClassification.SizeF = New System.Drawing.SizeF(169.7917!, 19.79166!)
        '
        'XrLabel30
        '
        Me.XrLabel30.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 468.4584!)
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel30.SizeF = New System.Drawing.SizeF(89.58334!, 19.79166!)
        Me.XrLabel30.Text = "Classification"
        '
        'lblCommunity
        '
        Me.lblCommunity.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 346.5834!)
        Me.lblCommunity.Name = "lblCommunity"
        Me.lblCommunity.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCommunity.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'XrLabel28
        '
        Me.XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(343.75!, 346.5834!)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel28.SizeF = New System.Drawing.SizeF(113.5415!, 19.79166!)
        Me.XrLabel28.Text = "Community"
        '
        'lblBathrooms
        '
        Me.lblBathrooms.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 437.2084!)
        Me.lblBathrooms.Name = "lblBathrooms"
        Me.lblBathrooms.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblBathrooms.SizeF = New System.Drawing.SizeF(212.5!, 19.79166!)
        '
        'XrLabel26
        '
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 437.2084!)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(89.58334!, 19.79166!)
        Me.XrLabel26.Text = "Bathrooms"
        '
        'lblBedrooms
        '
        Me.lblBedrooms.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 407.0!)
        Me.lblBedrooms.Name = "lblBedrooms"
        Me.lblBedrooms.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblBedrooms.SizeF = New System.Drawing.SizeF(212.5!, 19.79166!)
        '
        'XrLabel22
        '
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 407.0!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(89.58334!, 19.79166!)
        Me.XrLabel22.Text = "Bedrooms"
        '
        'lblGC
        '
        Me.lblGC.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 376.7917!)
        Me.lblGC.Name = "lblGC"
        Me.lblGC.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblGC.SizeF = New System.Drawing.SizeF(212.5!, 19.79166!)
        '
        'XrLabel25
        '
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 376.7917!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel25.Text = "Gate Code"
        '
        'lblAC
        '
        Me.lblAC.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 346.5834!)
        Me.lblAC.Name = "lblAC"
        Me.lblAC.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAC.SizeF = New System.Drawing.SizeF(212.5!, 19.79166!)
        '
        'XrLabel23
        '
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 346.5834!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel23.Text = "Alarm Code"
        '
        'lblLBC
        '
        Me.lblLBC.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 315.3333!)
        Me.lblLBC.Name = "lblLBC"
        Me.lblLBC.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblLBC.SizeF = New System.Drawing.SizeF(212.5!, 19.79166!)
        '
        'XrLabel21
        '
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 315.3333!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel21.Text = "Lock Box"
        '
        'lblPropertyPhone
        '
        Me.lblPropertyPhone.AutoWidth = True
        Me.lblPropertyPhone.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 376.7917!)
        Me.lblPropertyPhone.Multiline = True
        Me.lblPropertyPhone.Name = "lblPropertyPhone"
        Me.lblPropertyPhone.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPropertyPhone.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'XrLabel20
        '
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(343.7499!, 376.7917!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(113.5417!, 19.79169!)
        Me.XrLabel20.Text = "Telephone"
        '
        'lblPropertyAddress
        '
        Me.lblPropertyAddress.AutoWidth = True
        Me.lblPropertyAddress.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 315.3334!)
        Me.lblPropertyAddress.Multiline = True
        Me.lblPropertyAddress.Name = "lblPropertyAddress"
        Me.lblPropertyAddress.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPropertyAddress.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'XrLabel18
        '
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(343.7499!, 315.3333!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(113.5417!, 19.79169!)
        Me.XrLabel18.Text = "Address"
        '
        'XrLabel19
        '
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(343.75!, 285.125!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(113.5417!, 19.79169!)
        Me.XrLabel19.Text = "Property Name"
        '
        'lblPropertyName
        '
        Me.lblPropertyName.LocationFloat = New DevExpress.Utils.PointFloat(468.75!, 285.125!)
        Me.lblPropertyName.Name = "lblPropertyName"
        Me.lblPropertyName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPropertyName.SizeF = New System.Drawing.SizeF(219.0!, 19.79169!)
        '
        'lblPropertyID
        '
        Me.lblPropertyID.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 285.125!)
        Me.lblPropertyID.Name = "lblPropertyID"
        Me.lblPropertyID.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPropertyID.SizeF = New System.Drawing.SizeF(212.5!, 19.79169!)
        '
        'XrLabel17
        '
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 285.125!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel17.Text = "Property ID"
        '
        'XrPanel3
        '
        Me.XrPanel3.BackColor = System.Drawing.Color.LightYellow
        Me.XrPanel3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel16})
        Me.XrPanel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 245.5417!)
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
        Me.XrLabel16.Text = "Details of Property allocated to this Reservation"
        '
        'lblMCEmail
        '
        Me.lblMCEmail.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 212.5!)
        Me.lblMCEmail.Name = "lblMCEmail"
        Me.lblMCEmail.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMCEmail.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'XrLabel15
        '
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(343.7498!, 212.5!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel15.Text = "Email"
        '
        'lblMCPhone
        '
        Me.lblMCPhone.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 212.5!)
        Me.lblMCPhone.Name = "lblMCPhone"
        Me.lblMCPhone.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMCPhone.SizeF = New System.Drawing.SizeF(212.4999!, 19.79166!)
        '
        'XrLabel13
        '
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 212.5!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel13.Text = "Phone"
        '
        'XrLabel14
        '
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(343.7499!, 181.25!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel14.Text = "Contact"
        '
        'lblMCContact
        '
        Me.lblMCContact.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 181.25!)
        Me.lblMCContact.Name = "lblMCContact"
        Me.lblMCContact.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMCContact.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'lblMCCompanyName
        '
        Me.lblMCCompanyName.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 181.25!)
        Me.lblMCCompanyName.Name = "lblMCCompanyName"
        Me.lblMCCompanyName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMCCompanyName.SizeF = New System.Drawing.SizeF(212.4999!, 19.79166!)
        '
        'XrLabel12
        '
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 181.25!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(95.83334!, 19.79166!)
        Me.XrLabel12.Text = "Company"
        '
        'XrPanel2
        '
        Me.XrPanel2.BackColor = System.Drawing.Color.LightYellow
        Me.XrPanel2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel11})
        Me.XrPanel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 139.5833!)
        Me.XrPanel2.Name = "XrPanel2"
        Me.XrPanel2.SizeF = New System.Drawing.SizeF(704.0!, 29.16667!)
        Me.XrPanel2.StylePriority.UseBackColor = False
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 5.999974!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(294.7917!, 16.66667!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = "Details of MC that has this Booking"
        '
        'lblNnights
        '
        Me.lblNnights.LocationFloat = New DevExpress.Utils.PointFloat(468.75!, 102.0833!)
        Me.lblNnights.Name = "lblNnights"
        Me.lblNnights.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNnights.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'XrLabel7
        '
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(343.75!, 102.0833!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(124.9999!, 19.79166!)
        Me.XrLabel7.Text = "Nights"
        '
        'XrLabel9
        '
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(343.75!, 70.83334!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(124.9999!, 19.79166!)
        Me.XrLabel9.Text = "Departure Date"
        '
        'lblDepartureDate
        '
        Me.lblDepartureDate.LocationFloat = New DevExpress.Utils.PointFloat(468.7499!, 70.83334!)
        Me.lblDepartureDate.Name = "lblDepartureDate"
        Me.lblDepartureDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDepartureDate.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'XrLabel8
        '
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(343.75!, 42.70833!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(125.0!, 19.79166!)
        Me.XrLabel8.Text = "Arrival Date"
        '
        'lblArrivalDate
        '
        Me.lblArrivalDate.LocationFloat = New DevExpress.Utils.PointFloat(468.75!, 42.70833!)
        Me.lblArrivalDate.Name = "lblArrivalDate"
        Me.lblArrivalDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblArrivalDate.SizeF = New System.Drawing.SizeF(219.0001!, 19.79166!)
        '
        'lblGuestName
        '
        Me.lblGuestName.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 102.0833!)
        Me.lblGuestName.Name = "lblGuestName"
        Me.lblGuestName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblGuestName.SizeF = New System.Drawing.SizeF(212.4999!, 19.79166!)
        '
        'XrLabel6
        '
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 102.0833!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(112.5!, 19.79166!)
        Me.XrLabel6.Text = "Guest Name"
        '
        'lblCylavioBookingID
        '
        Me.lblCylavioBookingID.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 70.83334!)
        Me.lblCylavioBookingID.Name = "lblCylavioBookingID"
        Me.lblCylavioBookingID.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCylavioBookingID.SizeF = New System.Drawing.SizeF(212.4999!, 19.79166!)
        '
        'XrLabel5
        '
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 70.83334!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(112.5!, 19.79166!)
        Me.XrLabel5.Text = "Cylavio ID"
        '
        'lblTORef
        '
        Me.lblTORef.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 42.70833!)
        Me.lblTORef.Name = "lblTORef"
        Me.lblTORef.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTORef.SizeF = New System.Drawing.SizeF(212.4999!, 19.79166!)
        '
        'XrPanel1
        '
        Me.XrPanel1.BackColor = System.Drawing.Color.LightYellow
        Me.XrPanel1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel3})
        Me.XrPanel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 5.208333!)
        Me.XrPanel1.Name = "XrPanel1"
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(704.0!, 29.16667!)
        Me.XrPanel1.StylePriority.UseBackColor = False
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 4.791667!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(250.0!, 16.66667!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Reservation Details"
        '
        'XrLabel4
        '
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 42.70833!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(112.5!, 19.79166!)
        Me.XrLabel4.Text = "T.O. Ref #"
        '
        'ckPool
        '
        Me.ckPool.LocationFloat = New DevExpress.Utils.PointFloat(343.7498!, 468.4584!)
        Me.ckPool.Name = "ckPool"
        Me.ckPool.SizeF = New System.Drawing.SizeF(54.16684!, 19.79166!)
        Me.ckPool.Text = "Pool"
        '
        'CRSAdminPrintProperty
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader})
        Me.DataMember = "Images"
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(76, 70, 81, 100)
        Me.Version = "9.3"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPanel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCylavioBookingID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTORef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblArrivalDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGuestName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMCEmail As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMCPhone As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMCContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMCCompanyName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPanel2 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNnights As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDepartureDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPropertyPhone As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPropertyAddress As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPropertyName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPropertyID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPanel3 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblClassification As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCommunity As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBathrooms As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBedrooms As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLBC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ckPool As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents ckGasFree As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents ckGamesRoom As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents ckSpa As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents pnlPhotoTitle As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
End Class
