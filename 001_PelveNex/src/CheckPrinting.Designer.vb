<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckPrinting
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPayableTo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAmountNumbers = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAmountWords = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMemo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCheckNumber = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.CheckPayableTo_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPropertyN_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCategory_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAmount_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblItem_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblInvoiceReference_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblComments_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblComments_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblInvoiceReference_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblItem_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAmount_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCategory_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPropertyN_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.CheckPayableTo_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.lblPayableTo, Me.lblAmountNumbers, Me.lblAmountWords, Me.lblMemo, Me.lblCheckNumber})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 796.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDate
        '
        Me.lblDate.Dpi = 254.0!
        Me.lblDate.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDate.LocationFloat = New DevExpress.Utils.PointFloat(1750.0!, 190.0!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblDate.SizeF = New System.Drawing.SizeF(300.0!, 64.0!)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.Text = "Nov 11, 2009"
        '
        'lblPayableTo
        '
        Me.lblPayableTo.Dpi = 254.0!
        Me.lblPayableTo.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblPayableTo.LocationFloat = New DevExpress.Utils.PointFloat(299.0!, 320.0!)
        Me.lblPayableTo.Name = "lblPayableTo"
        Me.lblPayableTo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblPayableTo.SizeF = New System.Drawing.SizeF(1204.0!, 40.0!)
        Me.lblPayableTo.StylePriority.UseFont = False
        Me.lblPayableTo.Text = "lblPayableTo"
        '
        'lblAmountNumbers
        '
        Me.lblAmountNumbers.Dpi = 254.0!
        Me.lblAmountNumbers.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblAmountNumbers.LocationFloat = New DevExpress.Utils.PointFloat(1778.0!, 318.0!)
        Me.lblAmountNumbers.Name = "lblAmountNumbers"
        Me.lblAmountNumbers.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAmountNumbers.SizeF = New System.Drawing.SizeF(254.0!, 40.0!)
        Me.lblAmountNumbers.StylePriority.UseFont = False
        Me.lblAmountNumbers.Text = "9,999.00"
        '
        'lblAmountWords
        '
        Me.lblAmountWords.Dpi = 254.0!
        Me.lblAmountWords.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblAmountWords.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 400.0!)
        Me.lblAmountWords.Name = "lblAmountWords"
        Me.lblAmountWords.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAmountWords.SizeF = New System.Drawing.SizeF(1709.0!, 45.0!)
        Me.lblAmountWords.StylePriority.UseFont = False
        Me.lblAmountWords.Text = "lblAmountWords"
        '
        'lblMemo
        '
        Me.lblMemo.Dpi = 254.0!
        Me.lblMemo.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblMemo.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 720.0!)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblMemo.SizeF = New System.Drawing.SizeF(1142.667!, 53.0!)
        Me.lblMemo.StylePriority.UseFont = False
        Me.lblMemo.Text = "lblMemo"
        '
        'lblCheckNumber
        '
        Me.lblCheckNumber.Dpi = 254.0!
        Me.lblCheckNumber.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblCheckNumber.LocationFloat = New DevExpress.Utils.PointFloat(1950.0!, 69.0!)
        Me.lblCheckNumber.Name = "lblCheckNumber"
        Me.lblCheckNumber.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblCheckNumber.SizeF = New System.Drawing.SizeF(167.0!, 64.0!)
        Me.lblCheckNumber.StylePriority.UseFont = False
        Me.lblCheckNumber.Text = "201020"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.CheckPayableTo_1, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.lblPropertyN_1, Me.lblCategory_1, Me.lblDate_1, Me.lblAmount_1, Me.lblItem_1, Me.XrLabel7, Me.XrLabel8, Me.lblInvoiceReference_1, Me.XrLabel9, Me.lblComments_1, Me.lblComments_2, Me.XrLabel11, Me.lblInvoiceReference_2, Me.XrLabel13, Me.XrLabel14, Me.lblItem_2, Me.lblAmount_2, Me.lblDate_2, Me.lblCategory_2, Me.lblPropertyN_2, Me.XrLabel20, Me.XrLabel21, Me.XrLabel22, Me.XrLabel23, Me.CheckPayableTo_2})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 1434.0!
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 21.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Check payable to:"
        '
        'CheckPayableTo_1
        '
        Me.CheckPayableTo_1.Dpi = 254.0!
        Me.CheckPayableTo_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CheckPayableTo_1.LocationFloat = New DevExpress.Utils.PointFloat(572.0!, 21.0!)
        Me.CheckPayableTo_1.Name = "CheckPayableTo_1"
        Me.CheckPayableTo_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CheckPayableTo_1.SizeF = New System.Drawing.SizeF(593.0!, 53.0!)
        Me.CheckPayableTo_1.StylePriority.UseFont = False
        Me.CheckPayableTo_1.Text = "CheckPayableTo_1"
        '
        'XrLabel2
        '
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(127.0!, 804.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Check payable to:"
        '
        'XrLabel3
        '
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1270.0!, 21.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(148.0!, 53.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Date:"
        '
        'XrLabel4
        '
        Me.XrLabel4.Dpi = 254.0!
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(1270.0!, 106.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(169.0!, 53.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Amount:"
        '
        'XrLabel5
        '
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 106.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Property:"
        '
        'XrLabel6
        '
        Me.XrLabel6.Dpi = 254.0!
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 190.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "Category:"
        '
        'lblPropertyN_1
        '
        Me.lblPropertyN_1.Dpi = 254.0!
        Me.lblPropertyN_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblPropertyN_1.LocationFloat = New DevExpress.Utils.PointFloat(572.0!, 106.0!)
        Me.lblPropertyN_1.Name = "lblPropertyN_1"
        Me.lblPropertyN_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblPropertyN_1.SizeF = New System.Drawing.SizeF(593.0!, 53.0!)
        Me.lblPropertyN_1.StylePriority.UseFont = False
        Me.lblPropertyN_1.Text = "lblPropertyN_1"
        '
        'lblCategory_1
        '
        Me.lblCategory_1.Dpi = 254.0!
        Me.lblCategory_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblCategory_1.LocationFloat = New DevExpress.Utils.PointFloat(572.0!, 190.0!)
        Me.lblCategory_1.Name = "lblCategory_1"
        Me.lblCategory_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblCategory_1.SizeF = New System.Drawing.SizeF(593.0!, 53.0!)
        Me.lblCategory_1.StylePriority.UseFont = False
        Me.lblCategory_1.Text = "lblCategory_1"
        '
        'lblDate_1
        '
        Me.lblDate_1.Dpi = 254.0!
        Me.lblDate_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDate_1.LocationFloat = New DevExpress.Utils.PointFloat(1524.0!, 21.0!)
        Me.lblDate_1.Name = "lblDate_1"
        Me.lblDate_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblDate_1.SizeF = New System.Drawing.SizeF(466.0!, 53.0!)
        Me.lblDate_1.StylePriority.UseFont = False
        Me.lblDate_1.Text = "lblDate_1"
        '
        'lblAmount_1
        '
        Me.lblAmount_1.Dpi = 254.0!
        Me.lblAmount_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblAmount_1.LocationFloat = New DevExpress.Utils.PointFloat(1524.0!, 106.0!)
        Me.lblAmount_1.Name = "lblAmount_1"
        Me.lblAmount_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAmount_1.SizeF = New System.Drawing.SizeF(466.0!, 53.0!)
        Me.lblAmount_1.StylePriority.UseFont = False
        Me.lblAmount_1.Text = "lblAmount_1"
        '
        'lblItem_1
        '
        Me.lblItem_1.Dpi = 254.0!
        Me.lblItem_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblItem_1.LocationFloat = New DevExpress.Utils.PointFloat(572.0!, 254.0!)
        Me.lblItem_1.Name = "lblItem_1"
        Me.lblItem_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblItem_1.SizeF = New System.Drawing.SizeF(593.0!, 53.0!)
        Me.lblItem_1.StylePriority.UseFont = False
        Me.lblItem_1.Text = "lblItem_1"
        '
        'XrLabel7
        '
        Me.XrLabel7.Dpi = 254.0!
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 254.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "Item:"
        '
        'XrLabel8
        '
        Me.XrLabel8.Dpi = 254.0!
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(1270.0!, 190.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(169.0!, 53.0!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "Invoice #"
        '
        'lblInvoiceReference_1
        '
        Me.lblInvoiceReference_1.Dpi = 254.0!
        Me.lblInvoiceReference_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblInvoiceReference_1.LocationFloat = New DevExpress.Utils.PointFloat(1524.0!, 190.0!)
        Me.lblInvoiceReference_1.Name = "lblInvoiceReference_1"
        Me.lblInvoiceReference_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblInvoiceReference_1.SizeF = New System.Drawing.SizeF(466.0!, 53.0!)
        Me.lblInvoiceReference_1.StylePriority.UseFont = False
        Me.lblInvoiceReference_1.Text = "lblInvoiceReference_1"
        '
        'XrLabel9
        '
        Me.XrLabel9.Dpi = 254.0!
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 318.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Comments:"
        '
        'lblComments_1
        '
        Me.lblComments_1.Dpi = 254.0!
        Me.lblComments_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblComments_1.LocationFloat = New DevExpress.Utils.PointFloat(572.0!, 318.0!)
        Me.lblComments_1.Multiline = True
        Me.lblComments_1.Name = "lblComments_1"
        Me.lblComments_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblComments_1.SizeF = New System.Drawing.SizeF(593.0!, 233.0!)
        Me.lblComments_1.StylePriority.UseFont = False
        Me.lblComments_1.Text = "lblComments_1"
        '
        'lblComments_2
        '
        Me.lblComments_2.Dpi = 254.0!
        Me.lblComments_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblComments_2.LocationFloat = New DevExpress.Utils.PointFloat(550.0!, 1101.0!)
        Me.lblComments_2.Multiline = True
        Me.lblComments_2.Name = "lblComments_2"
        Me.lblComments_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblComments_2.SizeF = New System.Drawing.SizeF(593.0!, 233.0!)
        Me.lblComments_2.StylePriority.UseFont = False
        Me.lblComments_2.Text = "lblComments_1"
        '
        'XrLabel11
        '
        Me.XrLabel11.Dpi = 254.0!
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(127.0!, 1101.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = "Comments:"
        '
        'lblInvoiceReference_2
        '
        Me.lblInvoiceReference_2.Dpi = 254.0!
        Me.lblInvoiceReference_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblInvoiceReference_2.LocationFloat = New DevExpress.Utils.PointFloat(1482.0!, 974.0!)
        Me.lblInvoiceReference_2.Name = "lblInvoiceReference_2"
        Me.lblInvoiceReference_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblInvoiceReference_2.SizeF = New System.Drawing.SizeF(466.0!, 53.0!)
        Me.lblInvoiceReference_2.StylePriority.UseFont = False
        Me.lblInvoiceReference_2.Text = "lblInvoiceReference_1"
        '
        'XrLabel13
        '
        Me.XrLabel13.Dpi = 254.0!
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(1228.0!, 974.0!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(169.0!, 53.0!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "Invoice #"
        '
        'XrLabel14
        '
        Me.XrLabel14.Dpi = 254.0!
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(127.0!, 1037.0!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "Item:"
        '
        'lblItem_2
        '
        Me.lblItem_2.Dpi = 254.0!
        Me.lblItem_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblItem_2.LocationFloat = New DevExpress.Utils.PointFloat(550.0!, 1037.0!)
        Me.lblItem_2.Name = "lblItem_2"
        Me.lblItem_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblItem_2.SizeF = New System.Drawing.SizeF(593.0!, 53.0!)
        Me.lblItem_2.StylePriority.UseFont = False
        Me.lblItem_2.Text = "lblItem_1"
        '
        'lblAmount_2
        '
        Me.lblAmount_2.Dpi = 254.0!
        Me.lblAmount_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblAmount_2.LocationFloat = New DevExpress.Utils.PointFloat(1482.0!, 889.0!)
        Me.lblAmount_2.Name = "lblAmount_2"
        Me.lblAmount_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAmount_2.SizeF = New System.Drawing.SizeF(466.0!, 53.0!)
        Me.lblAmount_2.StylePriority.UseFont = False
        Me.lblAmount_2.Text = "lblAmount_1"
        '
        'lblDate_2
        '
        Me.lblDate_2.Dpi = 254.0!
        Me.lblDate_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDate_2.LocationFloat = New DevExpress.Utils.PointFloat(1482.0!, 804.0!)
        Me.lblDate_2.Name = "lblDate_2"
        Me.lblDate_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblDate_2.SizeF = New System.Drawing.SizeF(466.0!, 53.0!)
        Me.lblDate_2.StylePriority.UseFont = False
        Me.lblDate_2.Text = "lblDate_1"
        '
        'lblCategory_2
        '
        Me.lblCategory_2.Dpi = 254.0!
        Me.lblCategory_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblCategory_2.LocationFloat = New DevExpress.Utils.PointFloat(550.0!, 974.0!)
        Me.lblCategory_2.Name = "lblCategory_2"
        Me.lblCategory_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblCategory_2.SizeF = New System.Drawing.SizeF(593.0!, 53.0!)
        Me.lblCategory_2.StylePriority.UseFont = False
        Me.lblCategory_2.Text = "lblCategory_1"
        '
        'lblPropertyN_2
        '
        Me.lblPropertyN_2.Dpi = 254.0!
        Me.lblPropertyN_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblPropertyN_2.LocationFloat = New DevExpress.Utils.PointFloat(550.0!, 889.0!)
        Me.lblPropertyN_2.Name = "lblPropertyN_2"
        Me.lblPropertyN_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblPropertyN_2.SizeF = New System.Drawing.SizeF(593.0!, 53.0!)
        Me.lblPropertyN_2.StylePriority.UseFont = False
        Me.lblPropertyN_2.Text = "lblPropertyN_1"
        '
        'XrLabel20
        '
        Me.XrLabel20.Dpi = 254.0!
        Me.XrLabel20.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(127.0!, 974.0!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel20.StylePriority.UseFont = False
        Me.XrLabel20.Text = "Category:"
        '
        'XrLabel21
        '
        Me.XrLabel21.Dpi = 254.0!
        Me.XrLabel21.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(127.0!, 889.0!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.Text = "Property:"
        '
        'XrLabel22
        '
        Me.XrLabel22.Dpi = 254.0!
        Me.XrLabel22.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(1228.0!, 889.0!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(169.0!, 53.0!)
        Me.XrLabel22.StylePriority.UseFont = False
        Me.XrLabel22.Text = "Amount:"
        '
        'XrLabel23
        '
        Me.XrLabel23.Dpi = 254.0!
        Me.XrLabel23.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(1228.0!, 804.0!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(148.0!, 53.0!)
        Me.XrLabel23.StylePriority.UseFont = False
        Me.XrLabel23.Text = "Date:"
        '
        'CheckPayableTo_2
        '
        Me.CheckPayableTo_2.Dpi = 254.0!
        Me.CheckPayableTo_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CheckPayableTo_2.LocationFloat = New DevExpress.Utils.PointFloat(550.0!, 804.0!)
        Me.CheckPayableTo_2.Name = "CheckPayableTo_2"
        Me.CheckPayableTo_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CheckPayableTo_2.SizeF = New System.Drawing.SizeF(593.0!, 53.0!)
        Me.CheckPayableTo_2.StylePriority.UseFont = False
        Me.CheckPayableTo_2.Text = "CheckPayableTo_1"
        '
        'TopMarginBand1
        '
        Me.TopMarginBand1.Dpi = 254.0!
        Me.TopMarginBand1.HeightF = 0.0!
        Me.TopMarginBand1.Name = "TopMarginBand1"
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand1.Dpi = 254.0!
        Me.BottomMarginBand1.HeightF = 254.0!
        Me.BottomMarginBand1.Name = "BottomMarginBand1"
        '
        'CheckPrinting
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageFooter, Me.TopMarginBand1, Me.BottomMarginBand1})
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 254)
        Me.PageHeight = 2794
        Me.PageWidth = 2159
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "10.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPayableTo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAmountNumbers As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAmountWords As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMemo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCheckNumber As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CheckPayableTo_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPropertyN_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCategory_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAmount_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblItem_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInvoiceReference_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblComments_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblComments_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInvoiceReference_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblItem_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAmount_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCategory_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPropertyN_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CheckPayableTo_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
End Class
