<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchCheckPrinting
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
        Me.txtAddress = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMemo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCheckNumber = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.CheckPayableTo_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAmount_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.lblWarning = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.CheckPayableTo_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAmount_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTable4 = New DevExpress.XtraReports.UI.XRTable()
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.XrTable1Row0 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell0_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell0_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell0_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Row1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell1_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell1_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell1_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Row2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell2_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell2_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell2_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Row3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell3_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell3_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell3_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Row4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell4_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell4_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell4_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Row5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell5_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell5_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell5_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Row6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell6_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell6_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell6_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Row7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell7_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell7_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell7_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Row8 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell8_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell8_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell8_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Row9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell9_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell9_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell9_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Row10 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable1Cell10_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell10_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1Cell10_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row0 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell0_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell0_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell0_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell1_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell1_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell1_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell2_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell2_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell2_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell3_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell3_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell3_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell4_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell4_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell4_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell5_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell5_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell5_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell6_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell6_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell6_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell7_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell7_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell7_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row8 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell8_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell8_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell8_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell9_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell9_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell9_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Row10 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable2Cell10_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell10_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2Cell10_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row0 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell0_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell0_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell0_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell1_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell1_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell1_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell2_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell2_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell2_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell3_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell3_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell3_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell4_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell4_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell4_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell5_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell5_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell5_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell6_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell6_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell6_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell7_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell7_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell7_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row8 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell8_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell8_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell8_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell9_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell9_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell9_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Row10 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable3Cell10_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell10_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3Cell10_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row0 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell0_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell0_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell0_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell1_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell1_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell1_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell2_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell2_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell2_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell3_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell3_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell3_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell4_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell4_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell4_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell5_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell5_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell5_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell6_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell6_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell6_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell7_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell7_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell7_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row8 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell8_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell8_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell8_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell9_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell9_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell9_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Row10 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTable4Cell10_0 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell10_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4Cell10_2 = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.lblPayableTo, Me.lblAmountNumbers, Me.lblAmountWords, Me.txtAddress, Me.lblMemo, Me.lblCheckNumber})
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
        'txtAddress
        '
        Me.txtAddress.Dpi = 254.0!
        Me.txtAddress.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtAddress.LocationFloat = New DevExpress.Utils.PointFloat(299.0!, 475.0!)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAddress.SizeF = New System.Drawing.SizeF(1000.0!, 200.0!)
        Me.txtAddress.StylePriority.UseFont = False
        Me.txtAddress.Text = ""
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
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.CheckPayableTo_1, Me.XrLabel2, Me.lblDate_1, Me.XrLabel3, Me.lblAmount_1, Me.XrTable1, Me.XrTable2, Me.lblWarning, Me.XrLabel4, Me.CheckPayableTo_2, Me.XrLabel5, Me.lblDate_2, Me.XrLabel6, Me.lblAmount_2, Me.XrTable3, Me.XrTable4})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 1434.0!
        Me.PageFooter.Name = "PageFooter"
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
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1270.0!, 21.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(150.0!, 53.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Date:"
        '
        'lblDate_1
        '
        Me.lblDate_1.Dpi = 254.0!
        Me.lblDate_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDate_1.LocationFloat = New DevExpress.Utils.PointFloat(1420.0!, 21.0!)
        Me.lblDate_1.Name = "lblDate_1"
        Me.lblDate_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblDate_1.SizeF = New System.Drawing.SizeF(300.0!, 53.0!)
        Me.lblDate_1.StylePriority.UseFont = False
        Me.lblDate_1.Text = "lblDate_1"
        '
        'XrLabel3
        '
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1270.0!, 81.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(150.0!, 53.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Amount:"
        '
        'lblAmount_1
        '
        Me.lblAmount_1.Dpi = 254.0!
        Me.lblAmount_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblAmount_1.LocationFloat = New DevExpress.Utils.PointFloat(1420.0!, 81.0!)
        Me.lblAmount_1.Name = "lblAmount_1"
        Me.lblAmount_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAmount_1.SizeF = New System.Drawing.SizeF(300.0!, 53.0!)
        Me.lblAmount_1.StylePriority.UseFont = False
        Me.lblAmount_1.Text = "lblAmount_1"
        '
        'XrTable1
        '
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 151.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTable1Row0, Me.XrTable1Row1, Me.XrTable1Row2, Me.XrTable1Row3, Me.XrTable1Row4, Me.XrTable1Row5, Me.XrTable1Row6, Me.XrTable1Row7, Me.XrTable1Row8, Me.XrTable1Row9, Me.XrTable1Row10})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(900.0!, 550.0!)
        '
        'XrTable1Row0
        '
        Me.XrTable1Row0.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell0_0, Me.XrTable1Cell0_1, Me.XrTable1Cell0_2})
        Me.XrTable1Row0.Name = "XrTable1Row0"
        '
        'XrTable1Cell0_0
        '
        Me.XrTable1Cell0_0.Dpi = 254.0!
        Me.XrTable1Cell0_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable1Cell0_0.Name = "XrTable1Cell0_0"
        Me.XrTable1Cell0_0.StylePriority.UseFont = False
        Me.XrTable1Cell0_0.Text = "Property"
        '
        'XrTable1Cell0_1
        '
        Me.XrTable1Cell0_1.Dpi = 254.0!
        Me.XrTable1Cell0_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable1Cell0_1.Name = "XrTable1Cell0_1"
        Me.XrTable1Cell0_1.StylePriority.UseFont = False
        Me.XrTable1Cell0_1.Text = "Invoice / Account #"
        '
        'XrTable1Cell0_2
        '
        Me.XrTable1Cell0_2.Dpi = 254.0!
        Me.XrTable1Cell0_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable1Cell0_2.Name = "XrTable1Cell0_2"
        Me.XrTable1Cell0_2.StylePriority.UseFont = False
        Me.XrTable1Cell0_2.Text = "Amount"
        '
        'XrTable1Row1
        '
        Me.XrTable1Row1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell1_0, Me.XrTable1Cell1_1, Me.XrTable1Cell1_2})
        Me.XrTable1Row1.Name = "XrTable1Row1"
        '
        'XrTable1Cell1_0
        '
        Me.XrTable1Cell1_0.Dpi = 254.0!
        Me.XrTable1Cell1_0.Name = "XrTable1Cell1_0"
        Me.XrTable1Cell1_0.Text = ""
        '
        'XrTable1Cell1_1
        '
        Me.XrTable1Cell1_1.Dpi = 254.0!
        Me.XrTable1Cell1_1.Name = "XrTable1Cell1_1"
        Me.XrTable1Cell1_1.Text = ""
        '
        'XrTable1Cell1_2
        '
        Me.XrTable1Cell1_2.Dpi = 254.0!
        Me.XrTable1Cell1_2.Name = "XrTable1Cell1_2"
        Me.XrTable1Cell1_2.Text = ""
        '
        'XrTable1Row2
        '
        Me.XrTable1Row2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell2_0, Me.XrTable1Cell2_1, Me.XrTable1Cell2_2})
        Me.XrTable1Row2.Name = "XrTable1Row2"
        '
        'XrTable1Cell2_0
        '
        Me.XrTable1Cell2_0.Dpi = 254.0!
        Me.XrTable1Cell2_0.Name = "XrTable1Cell2_0"
        Me.XrTable1Cell2_0.Text = ""
        '
        'XrTable1Cell2_1
        '
        Me.XrTable1Cell2_1.Dpi = 254.0!
        Me.XrTable1Cell2_1.Name = "XrTable1Cell2_1"
        Me.XrTable1Cell2_1.Text = ""
        '
        'XrTable1Cell2_2
        '
        Me.XrTable1Cell2_2.Dpi = 254.0!
        Me.XrTable1Cell2_2.Name = "XrTable1Cell2_2"
        Me.XrTable1Cell2_2.Text = ""
        '
        'XrTable1Row3
        '
        Me.XrTable1Row3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell3_0, Me.XrTable1Cell3_1, Me.XrTable1Cell3_2})
        Me.XrTable1Row3.Name = "XrTable1Row3"
        '
        'XrTable1Cell3_0
        '
        Me.XrTable1Cell3_0.Dpi = 254.0!
        Me.XrTable1Cell3_0.Name = "XrTable1Cell3_0"
        Me.XrTable1Cell3_0.Text = ""
        '
        'XrTable1Cell3_1
        '
        Me.XrTable1Cell3_1.Dpi = 254.0!
        Me.XrTable1Cell3_1.Name = "XrTable1Cell3_1"
        Me.XrTable1Cell3_1.Text = ""
        '
        'XrTable1Cell3_2
        '
        Me.XrTable1Cell3_2.Dpi = 254.0!
        Me.XrTable1Cell3_2.Name = "XrTable1Cell3_2"
        Me.XrTable1Cell3_2.Text = ""
        '
        'XrTable1Row4
        '
        Me.XrTable1Row4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell4_0, Me.XrTable1Cell4_1, Me.XrTable1Cell4_2})
        Me.XrTable1Row4.Name = "XrTable1Row4"
        '
        'XrTable1Cell4_0
        '
        Me.XrTable1Cell4_0.Dpi = 254.0!
        Me.XrTable1Cell4_0.Name = "XrTable1Cell4_0"
        Me.XrTable1Cell4_0.Text = ""
        '
        'XrTable1Cell4_1
        '
        Me.XrTable1Cell4_1.Dpi = 254.0!
        Me.XrTable1Cell4_1.Name = "XrTable1Cell4_1"
        Me.XrTable1Cell4_1.Text = ""
        '
        'XrTable1Cell4_2
        '
        Me.XrTable1Cell4_2.Dpi = 254.0!
        Me.XrTable1Cell4_2.Name = "XrTable1Cell4_2"
        Me.XrTable1Cell4_2.Text = ""
        '
        'XrTable1Row5
        '
        Me.XrTable1Row5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell5_0, Me.XrTable1Cell5_1, Me.XrTable1Cell5_2})
        Me.XrTable1Row5.Name = "XrTable1Row5"
        '
        'XrTable1Cell5_0
        '
        Me.XrTable1Cell5_0.Dpi = 254.0!
        Me.XrTable1Cell5_0.Name = "XrTable1Cell5_0"
        Me.XrTable1Cell5_0.Text = ""
        '
        'XrTable1Cell5_1
        '
        Me.XrTable1Cell5_1.Dpi = 254.0!
        Me.XrTable1Cell5_1.Name = "XrTable1Cell5_1"
        Me.XrTable1Cell5_1.Text = ""
        '
        'XrTable1Cell5_2
        '
        Me.XrTable1Cell5_2.Dpi = 254.0!
        Me.XrTable1Cell5_2.Name = "XrTable1Cell5_2"
        Me.XrTable1Cell5_2.Text = ""
        '
        'XrTable1Row6
        '
        Me.XrTable1Row6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell6_0, Me.XrTable1Cell6_1, Me.XrTable1Cell6_2})
        Me.XrTable1Row6.Name = "XrTable1Row6"
        '
        'XrTable1Cell6_0
        '
        Me.XrTable1Cell6_0.Dpi = 254.0!
        Me.XrTable1Cell6_0.Name = "XrTable1Cell6_0"
        Me.XrTable1Cell6_0.Text = ""
        '
        'XrTable1Cell6_1
        '
        Me.XrTable1Cell6_1.Dpi = 254.0!
        Me.XrTable1Cell6_1.Name = "XrTable1Cell6_1"
        Me.XrTable1Cell6_1.Text = ""
        '
        'XrTable1Cell6_2
        '
        Me.XrTable1Cell6_2.Dpi = 254.0!
        Me.XrTable1Cell6_2.Name = "XrTable1Cell6_2"
        Me.XrTable1Cell6_2.Text = ""
        '
        'XrTable1Row7
        '
        Me.XrTable1Row7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell7_0, Me.XrTable1Cell7_1, Me.XrTable1Cell7_2})
        Me.XrTable1Row7.Name = "XrTable1Row7"
        '
        'XrTable1Cell7_0
        '
        Me.XrTable1Cell7_0.Dpi = 254.0!
        Me.XrTable1Cell7_0.Name = "XrTable1Cell7_0"
        Me.XrTable1Cell7_0.Text = ""
        '
        'XrTable1Cell7_1
        '
        Me.XrTable1Cell7_1.Dpi = 254.0!
        Me.XrTable1Cell7_1.Name = "XrTable1Cell7_1"
        Me.XrTable1Cell7_1.Text = ""
        '
        'XrTable1Cell7_2
        '
        Me.XrTable1Cell7_2.Dpi = 254.0!
        Me.XrTable1Cell7_2.Name = "XrTable1Cell7_2"
        Me.XrTable1Cell7_2.Text = ""
        '
        'XrTable1Row8
        '
        Me.XrTable1Row8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell8_0, Me.XrTable1Cell8_1, Me.XrTable1Cell8_2})
        Me.XrTable1Row8.Name = "XrTable1Row8"
        '
        'XrTable1Cell8_0
        '
        Me.XrTable1Cell8_0.Dpi = 254.0!
        Me.XrTable1Cell8_0.Name = "XrTable1Cell8_0"
        Me.XrTable1Cell8_0.Text = ""
        '
        'XrTable1Cell8_1
        '
        Me.XrTable1Cell8_1.Dpi = 254.0!
        Me.XrTable1Cell8_1.Name = "XrTable1Cell8_1"
        Me.XrTable1Cell8_1.Text = ""
        '
        'XrTable1Cell8_2
        '
        Me.XrTable1Cell8_2.Dpi = 254.0!
        Me.XrTable1Cell8_2.Name = "XrTable1Cell8_2"
        Me.XrTable1Cell8_2.Text = ""
        '
        'XrTable1Row9
        '
        Me.XrTable1Row9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell9_0, Me.XrTable1Cell9_1, Me.XrTable1Cell9_2})
        Me.XrTable1Row9.Name = "XrTable1Row9"
        '
        'XrTable1Cell9_0
        '
        Me.XrTable1Cell9_0.Dpi = 254.0!
        Me.XrTable1Cell9_0.Name = "XrTable1Cell9_0"
        Me.XrTable1Cell9_0.Text = ""
        '
        'XrTable1Cell9_1
        '
        Me.XrTable1Cell9_1.Dpi = 254.0!
        Me.XrTable1Cell9_1.Name = "XrTable1Cell9_1"
        Me.XrTable1Cell9_1.Text = ""
        '
        'XrTable1Cell9_2
        '
        Me.XrTable1Cell9_2.Dpi = 254.0!
        Me.XrTable1Cell9_2.Name = "XrTable1Cell9_2"
        Me.XrTable1Cell9_2.Text = ""
        '
        'XrTable1Row10
        '
        Me.XrTable1Row10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable1Cell10_0, Me.XrTable1Cell10_1, Me.XrTable1Cell10_2})
        Me.XrTable1Row10.Name = "XrTable1Row10"
        '
        'XrTable1Cell10_0
        '
        Me.XrTable1Cell10_0.Dpi = 254.0!
        Me.XrTable1Cell10_0.Name = "XrTable1Cell10_0"
        Me.XrTable1Cell10_0.Text = ""
        '
        'XrTable1Cell10_1
        '
        Me.XrTable1Cell10_1.Dpi = 254.0!
        Me.XrTable1Cell10_1.Name = "XrTable1Cell10_1"
        Me.XrTable1Cell10_1.Text = ""
        '
        'XrTable1Cell10_2
        '
        Me.XrTable1Cell10_2.Dpi = 254.0!
        Me.XrTable1Cell10_2.Name = "XrTable1Cell10_2"
        Me.XrTable1Cell10_2.Text = ""
        '
        'XrTable2
        '
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(1100.0!, 151.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTable2Row0, Me.XrTable2Row1, Me.XrTable2Row2, Me.XrTable2Row3, Me.XrTable2Row4, Me.XrTable2Row5, Me.XrTable2Row6, Me.XrTable2Row7, Me.XrTable2Row8, Me.XrTable2Row9, Me.XrTable2Row10})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(900.0!, 550.0!)
        '
        'XrTable2Row0
        '
        Me.XrTable2Row0.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell0_0, Me.XrTable2Cell0_1, Me.XrTable2Cell0_2})
        Me.XrTable2Row0.Name = "XrTable2Row0"
        '
        'XrTable2Cell0_0
        '
        Me.XrTable2Cell0_0.Dpi = 254.0!
        Me.XrTable2Cell0_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable2Cell0_0.Name = "XrTable2Cell0_0"
        Me.XrTable2Cell0_0.StylePriority.UseFont = False
        Me.XrTable2Cell0_0.Text = "Property"
        '
        'XrTable2Cell0_1
        '
        Me.XrTable2Cell0_1.Dpi = 254.0!
        Me.XrTable2Cell0_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable2Cell0_1.Name = "XrTable2Cell0_1"
        Me.XrTable2Cell0_1.StylePriority.UseFont = False
        Me.XrTable2Cell0_1.Text = "Invoice / Account #"
        '
        'XrTable2Cell0_2
        '
        Me.XrTable2Cell0_2.Dpi = 254.0!
        Me.XrTable2Cell0_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable2Cell0_2.Name = "XrTable2Cell0_2"
        Me.XrTable2Cell0_2.StylePriority.UseFont = False
        Me.XrTable2Cell0_2.Text = "Amount"
        '
        'XrTable2Row1
        '
        Me.XrTable2Row1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell1_0, Me.XrTable2Cell1_1, Me.XrTable2Cell1_2})
        Me.XrTable2Row1.Name = "XrTable2Row1"
        '
        'XrTable2Cell1_0
        '
        Me.XrTable2Cell1_0.Dpi = 254.0!
        Me.XrTable2Cell1_0.Name = "XrTable2Cell1_0"
        Me.XrTable2Cell1_0.Text = ""
        '
        'XrTable2Cell1_1
        '
        Me.XrTable2Cell1_1.Dpi = 254.0!
        Me.XrTable2Cell1_1.Name = "XrTable2Cell1_1"
        Me.XrTable2Cell1_1.Text = ""
        '
        'XrTable2Cell1_2
        '
        Me.XrTable2Cell1_2.Dpi = 254.0!
        Me.XrTable2Cell1_2.Name = "XrTable2Cell1_2"
        Me.XrTable2Cell1_2.Text = ""
        '
        'XrTable2Row2
        '
        Me.XrTable2Row2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell2_0, Me.XrTable2Cell2_1, Me.XrTable2Cell2_2})
        Me.XrTable2Row2.Name = "XrTable2Row2"
        '
        'XrTable2Cell2_0
        '
        Me.XrTable2Cell2_0.Dpi = 254.0!
        Me.XrTable2Cell2_0.Name = "XrTable2Cell2_0"
        Me.XrTable2Cell2_0.Text = ""
        '
        'XrTable2Cell2_1
        '
        Me.XrTable2Cell2_1.Dpi = 254.0!
        Me.XrTable2Cell2_1.Name = "XrTable2Cell2_1"
        Me.XrTable2Cell2_1.Text = ""
        '
        'XrTable2Cell2_2
        '
        Me.XrTable2Cell2_2.Dpi = 254.0!
        Me.XrTable2Cell2_2.Name = "XrTable2Cell2_2"
        Me.XrTable2Cell2_2.Text = ""
        '
        'XrTable2Row3
        '
        Me.XrTable2Row3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell3_0, Me.XrTable2Cell3_1, Me.XrTable2Cell3_2})
        Me.XrTable2Row3.Name = "XrTable2Row3"
        '
        'XrTable2Cell3_0
        '
        Me.XrTable2Cell3_0.Dpi = 254.0!
        Me.XrTable2Cell3_0.Name = "XrTable2Cell3_0"
        Me.XrTable2Cell3_0.Text = ""
        '
        'XrTable2Cell3_1
        '
        Me.XrTable2Cell3_1.Dpi = 254.0!
        Me.XrTable2Cell3_1.Name = "XrTable2Cell3_1"
        Me.XrTable2Cell3_1.Text = ""
        '
        'XrTable2Cell3_2
        '
        Me.XrTable2Cell3_2.Dpi = 254.0!
        Me.XrTable2Cell3_2.Name = "XrTable2Cell3_2"
        Me.XrTable2Cell3_2.Text = ""
        '
        'XrTable2Row4
        '
        Me.XrTable2Row4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell4_0, Me.XrTable2Cell4_1, Me.XrTable2Cell4_2})
        Me.XrTable2Row4.Name = "XrTable2Row4"
        '
        'XrTable2Cell4_0
        '
        Me.XrTable2Cell4_0.Dpi = 254.0!
        Me.XrTable2Cell4_0.Name = "XrTable2Cell4_0"
        Me.XrTable2Cell4_0.Text = ""
        '
        'XrTable2Cell4_1
        '
        Me.XrTable2Cell4_1.Dpi = 254.0!
        Me.XrTable2Cell4_1.Name = "XrTable2Cell4_1"
        Me.XrTable2Cell4_1.Text = ""
        '
        'XrTable2Cell4_2
        '
        Me.XrTable2Cell4_2.Dpi = 254.0!
        Me.XrTable2Cell4_2.Name = "XrTable2Cell4_2"
        Me.XrTable2Cell4_2.Text = ""
        '
        'XrTable2Row5
        '
        Me.XrTable2Row5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell5_0, Me.XrTable2Cell5_1, Me.XrTable2Cell5_2})
        Me.XrTable2Row5.Name = "XrTable2Row5"
        '
        'XrTable2Cell5_0
        '
        Me.XrTable2Cell5_0.Dpi = 254.0!
        Me.XrTable2Cell5_0.Name = "XrTable2Cell5_0"
        Me.XrTable2Cell5_0.Text = ""
        '
        'XrTable2Cell5_1
        '
        Me.XrTable2Cell5_1.Dpi = 254.0!
        Me.XrTable2Cell5_1.Name = "XrTable2Cell5_1"
        Me.XrTable2Cell5_1.Text = ""
        '
        'XrTable2Cell5_2
        '
        Me.XrTable2Cell5_2.Dpi = 254.0!
        Me.XrTable2Cell5_2.Name = "XrTable2Cell5_2"
        Me.XrTable2Cell5_2.Text = ""
        '
        'XrTable2Row6
        '
        Me.XrTable2Row6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell6_0, Me.XrTable2Cell6_1, Me.XrTable2Cell6_2})
        Me.XrTable2Row6.Name = "XrTable2Row6"
        '
        'XrTable2Cell6_0
        '
        Me.XrTable2Cell6_0.Dpi = 254.0!
        Me.XrTable2Cell6_0.Name = "XrTable2Cell6_0"
        Me.XrTable2Cell6_0.Text = ""
        '
        'XrTable2Cell6_1
        '
        Me.XrTable2Cell6_1.Dpi = 254.0!
        Me.XrTable2Cell6_1.Name = "XrTable2Cell6_1"
        Me.XrTable2Cell6_1.Text = ""
        '
        'XrTable2Cell6_2
        '
        Me.XrTable2Cell6_2.Dpi = 254.0!
        Me.XrTable2Cell6_2.Name = "XrTable2Cell6_2"
        Me.XrTable2Cell6_2.Text = ""
        '
        'XrTable2Row7
        '
        Me.XrTable2Row7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell7_0, Me.XrTable2Cell7_1, Me.XrTable2Cell7_2})
        Me.XrTable2Row7.Name = "XrTable2Row7"
        '
        'XrTable2Cell7_0
        '
        Me.XrTable2Cell7_0.Dpi = 254.0!
        Me.XrTable2Cell7_0.Name = "XrTable2Cell7_0"
        Me.XrTable2Cell7_0.Text = ""
        '
        'XrTable2Cell7_1
        '
        Me.XrTable2Cell7_1.Dpi = 254.0!
        Me.XrTable2Cell7_1.Name = "XrTable2Cell7_1"
        Me.XrTable2Cell7_1.Text = ""
        '
        'XrTable2Cell7_2
        '
        Me.XrTable2Cell7_2.Dpi = 254.0!
        Me.XrTable2Cell7_2.Name = "XrTable2Cell7_2"
        Me.XrTable2Cell7_2.Text = ""
        '
        'XrTable2Row8
        '
        Me.XrTable2Row8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell8_0, Me.XrTable2Cell8_1, Me.XrTable2Cell8_2})
        Me.XrTable2Row8.Name = "XrTable2Row8"
        '
        'XrTable2Cell8_0
        '
        Me.XrTable2Cell8_0.Dpi = 254.0!
        Me.XrTable2Cell8_0.Name = "XrTable2Cell8_0"
        Me.XrTable2Cell8_0.Text = ""
        '
        'XrTable2Cell8_1
        '
        Me.XrTable2Cell8_1.Dpi = 254.0!
        Me.XrTable2Cell8_1.Name = "XrTable2Cell8_1"
        Me.XrTable2Cell8_1.Text = ""
        '
        'XrTable2Cell8_2
        '
        Me.XrTable2Cell8_2.Dpi = 254.0!
        Me.XrTable2Cell8_2.Name = "XrTable2Cell8_2"
        Me.XrTable2Cell8_2.Text = ""
        '
        'XrTable2Row9
        '
        Me.XrTable2Row9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell9_0, Me.XrTable2Cell9_1, Me.XrTable2Cell9_2})
        Me.XrTable2Row9.Name = "XrTable2Row9"
        '
        'XrTable2Cell9_0
        '
        Me.XrTable2Cell9_0.Dpi = 254.0!
        Me.XrTable2Cell9_0.Name = "XrTable2Cell9_0"
        Me.XrTable2Cell9_0.Text = ""
        '
        'XrTable2Cell9_1
        '
        Me.XrTable2Cell9_1.Dpi = 254.0!
        Me.XrTable2Cell9_1.Name = "XrTable2Cell9_1"
        Me.XrTable2Cell9_1.Text = ""
        '
        'XrTable2Cell9_2
        '
        Me.XrTable2Cell9_2.Dpi = 254.0!
        Me.XrTable2Cell9_2.Name = "XrTable2Cell9_2"
        Me.XrTable2Cell9_2.Text = ""
        '
        'XrTable2Row10
        '
        Me.XrTable2Row10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable2Cell10_0, Me.XrTable2Cell10_1, Me.XrTable2Cell10_2})
        Me.XrTable2Row10.Name = "XrTable2Row10"
        '
        'XrTable2Cell10_0
        '
        Me.XrTable2Cell10_0.Dpi = 254.0!
        Me.XrTable2Cell10_0.Name = "XrTable2Cell10_0"
        Me.XrTable2Cell10_0.Text = ""
        '
        'XrTable2Cell10_1
        '
        Me.XrTable2Cell10_1.Dpi = 254.0!
        Me.XrTable2Cell10_1.Name = "XrTable2Cell10_1"
        Me.XrTable2Cell10_1.Text = ""
        '
        'XrTable2Cell10_2
        '
        Me.XrTable2Cell10_2.Dpi = 254.0!
        Me.XrTable2Cell10_2.Name = "XrTable2Cell10_2"
        Me.XrTable2Cell10_2.Text = ""
        '
        'lblWarning
        '
        Me.lblWarning.Dpi = 254.0!
        Me.lblWarning.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblWarning.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 151.0!)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWarning.SizeF = New System.Drawing.SizeF(1852.0!, 53.0!)
        Me.lblWarning.StylePriority.UseFont = False
        Me.lblWarning.Text = "More invoices were paid than fit here: see the attached list."
        Me.lblWarning.Visible = False
        '
        'XrLabel4
        '
        Me.XrLabel4.Dpi = 254.0!
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 717.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(423.0!, 53.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Check payable to:"
        '
        'CheckPayableTo_2
        '
        Me.CheckPayableTo_2.Dpi = 254.0!
        Me.CheckPayableTo_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CheckPayableTo_2.LocationFloat = New DevExpress.Utils.PointFloat(572.0!, 717.0!)
        Me.CheckPayableTo_2.Name = "CheckPayableTo_2"
        Me.CheckPayableTo_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CheckPayableTo_2.SizeF = New System.Drawing.SizeF(593.0!, 53.0!)
        Me.CheckPayableTo_2.StylePriority.UseFont = False
        Me.CheckPayableTo_2.Text = "CheckPayableTo_2"
        '
        'XrLabel5
        '
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1270.0!, 717.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(150.0!, 53.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Date:"
        '
        'lblDate_2
        '
        Me.lblDate_2.Dpi = 254.0!
        Me.lblDate_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDate_2.LocationFloat = New DevExpress.Utils.PointFloat(1420.0!, 717.0!)
        Me.lblDate_2.Name = "lblDate_2"
        Me.lblDate_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblDate_2.SizeF = New System.Drawing.SizeF(300.0!, 53.0!)
        Me.lblDate_2.StylePriority.UseFont = False
        Me.lblDate_2.Text = "lblDate_2"
        '
        'XrLabel6
        '
        Me.XrLabel6.Dpi = 254.0!
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(1270.0!, 777.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(150.0!, 53.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "Amount:"
        '
        'lblAmount_2
        '
        Me.lblAmount_2.Dpi = 254.0!
        Me.lblAmount_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblAmount_2.LocationFloat = New DevExpress.Utils.PointFloat(1420.0!, 777.0!)
        Me.lblAmount_2.Name = "lblAmount_2"
        Me.lblAmount_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAmount_2.SizeF = New System.Drawing.SizeF(300.0!, 53.0!)
        Me.lblAmount_2.StylePriority.UseFont = False
        Me.lblAmount_2.Text = "lblAmount_2"
        '
        'XrTable3
        '
        Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(148.0!, 847.0!)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTable3Row0, Me.XrTable3Row1, Me.XrTable3Row2, Me.XrTable3Row3, Me.XrTable3Row4, Me.XrTable3Row5, Me.XrTable3Row6, Me.XrTable3Row7, Me.XrTable3Row8, Me.XrTable3Row9, Me.XrTable3Row10})
        Me.XrTable3.SizeF = New System.Drawing.SizeF(900.0!, 550.0!)
        '
        'XrTable3Row0
        '
        Me.XrTable3Row0.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell0_0, Me.XrTable3Cell0_1, Me.XrTable3Cell0_2})
        Me.XrTable3Row0.Name = "XrTable3Row0"
        '
        'XrTable3Cell0_0
        '
        Me.XrTable3Cell0_0.Dpi = 254.0!
        Me.XrTable3Cell0_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable3Cell0_0.Name = "XrTable3Cell0_0"
        Me.XrTable3Cell0_0.StylePriority.UseFont = False
        Me.XrTable3Cell0_0.Text = "Property"
        '
        'XrTable3Cell0_1
        '
        Me.XrTable3Cell0_1.Dpi = 254.0!
        Me.XrTable3Cell0_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable3Cell0_1.Name = "XrTable3Cell0_1"
        Me.XrTable3Cell0_1.StylePriority.UseFont = False
        Me.XrTable3Cell0_1.Text = "Invoice / Account #"
        '
        'XrTable3Cell0_2
        '
        Me.XrTable3Cell0_2.Dpi = 254.0!
        Me.XrTable3Cell0_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable3Cell0_2.Name = "XrTable3Cell0_2"
        Me.XrTable3Cell0_2.StylePriority.UseFont = False
        Me.XrTable3Cell0_2.Text = "Amount"
        '
        'XrTable3Row1
        '
        Me.XrTable3Row1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell1_0, Me.XrTable3Cell1_1, Me.XrTable3Cell1_2})
        Me.XrTable3Row1.Name = "XrTable3Row1"
        '
        'XrTable3Cell1_0
        '
        Me.XrTable3Cell1_0.Dpi = 254.0!
        Me.XrTable3Cell1_0.Name = "XrTable3Cell1_0"
        Me.XrTable3Cell1_0.Text = ""
        '
        'XrTable3Cell1_1
        '
        Me.XrTable3Cell1_1.Dpi = 254.0!
        Me.XrTable3Cell1_1.Name = "XrTable3Cell1_1"
        Me.XrTable3Cell1_1.Text = ""
        '
        'XrTable3Cell1_2
        '
        Me.XrTable3Cell1_2.Dpi = 254.0!
        Me.XrTable3Cell1_2.Name = "XrTable3Cell1_2"
        Me.XrTable3Cell1_2.Text = ""
        '
        'XrTable3Row2
        '
        Me.XrTable3Row2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell2_0, Me.XrTable3Cell2_1, Me.XrTable3Cell2_2})
        Me.XrTable3Row2.Name = "XrTable3Row2"
        '
        'XrTable3Cell2_0
        '
        Me.XrTable3Cell2_0.Dpi = 254.0!
        Me.XrTable3Cell2_0.Name = "XrTable3Cell2_0"
        Me.XrTable3Cell2_0.Text = ""
        '
        'XrTable3Cell2_1
        '
        Me.XrTable3Cell2_1.Dpi = 254.0!
        Me.XrTable3Cell2_1.Name = "XrTable3Cell2_1"
        Me.XrTable3Cell2_1.Text = ""
        '
        'XrTable3Cell2_2
        '
        Me.XrTable3Cell2_2.Dpi = 254.0!
        Me.XrTable3Cell2_2.Name = "XrTable3Cell2_2"
        Me.XrTable3Cell2_2.Text = ""
        '
        'XrTable3Row3
        '
        Me.XrTable3Row3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell3_0, Me.XrTable3Cell3_1, Me.XrTable3Cell3_2})
        Me.XrTable3Row3.Name = "XrTable3Row3"
        '
        'XrTable3Cell3_0
        '
        Me.XrTable3Cell3_0.Dpi = 254.0!
        Me.XrTable3Cell3_0.Name = "XrTable3Cell3_0"
        Me.XrTable3Cell3_0.Text = ""
        '
        'XrTable3Cell3_1
        '
        Me.XrTable3Cell3_1.Dpi = 254.0!
        Me.XrTable3Cell3_1.Name = "XrTable3Cell3_1"
        Me.XrTable3Cell3_1.Text = ""
        '
        'XrTable3Cell3_2
        '
        Me.XrTable3Cell3_2.Dpi = 254.0!
        Me.XrTable3Cell3_2.Name = "XrTable3Cell3_2"
        Me.XrTable3Cell3_2.Text = ""
        '
        'XrTable3Row4
        '
        Me.XrTable3Row4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell4_0, Me.XrTable3Cell4_1, Me.XrTable3Cell4_2})
        Me.XrTable3Row4.Name = "XrTable3Row4"
        '
        'XrTable3Cell4_0
        '
        Me.XrTable3Cell4_0.Dpi = 254.0!
        Me.XrTable3Cell4_0.Name = "XrTable3Cell4_0"
        Me.XrTable3Cell4_0.Text = ""
        '
        'XrTable3Cell4_1
        '
        Me.XrTable3Cell4_1.Dpi = 254.0!
        Me.XrTable3Cell4_1.Name = "XrTable3Cell4_1"
        Me.XrTable3Cell4_1.Text = ""
        '
        'XrTable3Cell4_2
        '
        Me.XrTable3Cell4_2.Dpi = 254.0!
        Me.XrTable3Cell4_2.Name = "XrTable3Cell4_2"
        Me.XrTable3Cell4_2.Text = ""
        '
        'XrTable3Row5
        '
        Me.XrTable3Row5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell5_0, Me.XrTable3Cell5_1, Me.XrTable3Cell5_2})
        Me.XrTable3Row5.Name = "XrTable3Row5"
        '
        'XrTable3Cell5_0
        '
        Me.XrTable3Cell5_0.Dpi = 254.0!
        Me.XrTable3Cell5_0.Name = "XrTable3Cell5_0"
        Me.XrTable3Cell5_0.Text = ""
        '
        'XrTable3Cell5_1
        '
        Me.XrTable3Cell5_1.Dpi = 254.0!
        Me.XrTable3Cell5_1.Name = "XrTable3Cell5_1"
        Me.XrTable3Cell5_1.Text = ""
        '
        'XrTable3Cell5_2
        '
        Me.XrTable3Cell5_2.Dpi = 254.0!
        Me.XrTable3Cell5_2.Name = "XrTable3Cell5_2"
        Me.XrTable3Cell5_2.Text = ""
        '
        'XrTable3Row6
        '
        Me.XrTable3Row6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell6_0, Me.XrTable3Cell6_1, Me.XrTable3Cell6_2})
        Me.XrTable3Row6.Name = "XrTable3Row6"
        '
        'XrTable3Cell6_0
        '
        Me.XrTable3Cell6_0.Dpi = 254.0!
        Me.XrTable3Cell6_0.Name = "XrTable3Cell6_0"
        Me.XrTable3Cell6_0.Text = ""
        '
        'XrTable3Cell6_1
        '
        Me.XrTable3Cell6_1.Dpi = 254.0!
        Me.XrTable3Cell6_1.Name = "XrTable3Cell6_1"
        Me.XrTable3Cell6_1.Text = ""
        '
        'XrTable3Cell6_2
        '
        Me.XrTable3Cell6_2.Dpi = 254.0!
        Me.XrTable3Cell6_2.Name = "XrTable3Cell6_2"
        Me.XrTable3Cell6_2.Text = ""
        '
        'XrTable3Row7
        '
        Me.XrTable3Row7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell7_0, Me.XrTable3Cell7_1, Me.XrTable3Cell7_2})
        Me.XrTable3Row7.Name = "XrTable3Row7"
        '
        'XrTable3Cell7_0
        '
        Me.XrTable3Cell7_0.Dpi = 254.0!
        Me.XrTable3Cell7_0.Name = "XrTable3Cell7_0"
        Me.XrTable3Cell7_0.Text = ""
        '
        'XrTable3Cell7_1
        '
        Me.XrTable3Cell7_1.Dpi = 254.0!
        Me.XrTable3Cell7_1.Name = "XrTable3Cell7_1"
        Me.XrTable3Cell7_1.Text = ""
        '
        'XrTable3Cell7_2
        '
        Me.XrTable3Cell7_2.Dpi = 254.0!
        Me.XrTable3Cell7_2.Name = "XrTable3Cell7_2"
        Me.XrTable3Cell7_2.Text = ""
        '
        'XrTable3Row8
        '
        Me.XrTable3Row8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell8_0, Me.XrTable3Cell8_1, Me.XrTable3Cell8_2})
        Me.XrTable3Row8.Name = "XrTable3Row8"
        '
        'XrTable3Cell8_0
        '
        Me.XrTable3Cell8_0.Dpi = 254.0!
        Me.XrTable3Cell8_0.Name = "XrTable3Cell8_0"
        Me.XrTable3Cell8_0.Text = ""
        '
        'XrTable3Cell8_1
        '
        Me.XrTable3Cell8_1.Dpi = 254.0!
        Me.XrTable3Cell8_1.Name = "XrTable3Cell8_1"
        Me.XrTable3Cell8_1.Text = ""
        '
        'XrTable3Cell8_2
        '
        Me.XrTable3Cell8_2.Dpi = 254.0!
        Me.XrTable3Cell8_2.Name = "XrTable3Cell8_2"
        Me.XrTable3Cell8_2.Text = ""
        '
        'XrTable3Row9
        '
        Me.XrTable3Row9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell9_0, Me.XrTable3Cell9_1, Me.XrTable3Cell9_2})
        Me.XrTable3Row9.Name = "XrTable3Row9"
        '
        'XrTable3Cell9_0
        '
        Me.XrTable3Cell9_0.Dpi = 254.0!
        Me.XrTable3Cell9_0.Name = "XrTable3Cell9_0"
        Me.XrTable3Cell9_0.Text = ""
        '
        'XrTable3Cell9_1
        '
        Me.XrTable3Cell9_1.Dpi = 254.0!
        Me.XrTable3Cell9_1.Name = "XrTable3Cell9_1"
        Me.XrTable3Cell9_1.Text = ""
        '
        'XrTable3Cell9_2
        '
        Me.XrTable3Cell9_2.Dpi = 254.0!
        Me.XrTable3Cell9_2.Name = "XrTable3Cell9_2"
        Me.XrTable3Cell9_2.Text = ""
        '
        'XrTable3Row10
        '
        Me.XrTable3Row10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable3Cell10_0, Me.XrTable3Cell10_1, Me.XrTable3Cell10_2})
        Me.XrTable3Row10.Name = "XrTable3Row10"
        '
        'XrTable3Cell10_0
        '
        Me.XrTable3Cell10_0.Dpi = 254.0!
        Me.XrTable3Cell10_0.Name = "XrTable3Cell10_0"
        Me.XrTable3Cell10_0.Text = ""
        '
        'XrTable3Cell10_1
        '
        Me.XrTable3Cell10_1.Dpi = 254.0!
        Me.XrTable3Cell10_1.Name = "XrTable3Cell10_1"
        Me.XrTable3Cell10_1.Text = ""
        '
        'XrTable3Cell10_2
        '
        Me.XrTable3Cell10_2.Dpi = 254.0!
        Me.XrTable3Cell10_2.Name = "XrTable3Cell10_2"
        Me.XrTable3Cell10_2.Text = ""
        '
        'XrTable4
        '
        Me.XrTable4.LocationFloat = New DevExpress.Utils.PointFloat(1100.0!, 847.0!)
        Me.XrTable4.Name = "XrTable4"
        Me.XrTable4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTable4Row0, Me.XrTable4Row1, Me.XrTable4Row2, Me.XrTable4Row3, Me.XrTable4Row4, Me.XrTable4Row5, Me.XrTable4Row6, Me.XrTable4Row7, Me.XrTable4Row8, Me.XrTable4Row9, Me.XrTable4Row10})
        Me.XrTable4.SizeF = New System.Drawing.SizeF(900.0!, 550.0!)
        '
        'XrTable4Row0
        '
        Me.XrTable4Row0.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell0_0, Me.XrTable4Cell0_1, Me.XrTable4Cell0_2})
        Me.XrTable4Row0.Name = "XrTable4Row0"
        '
        'XrTable4Cell0_0
        '
        Me.XrTable4Cell0_0.Dpi = 254.0!
        Me.XrTable4Cell0_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable4Cell0_0.Name = "XrTable4Cell0_0"
        Me.XrTable4Cell0_0.StylePriority.UseFont = False
        Me.XrTable4Cell0_0.Text = "Property"
        '
        'XrTable4Cell0_1
        '
        Me.XrTable4Cell0_1.Dpi = 254.0!
        Me.XrTable4Cell0_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable4Cell0_1.Name = "XrTable4Cell0_1"
        Me.XrTable4Cell0_1.StylePriority.UseFont = False
        Me.XrTable4Cell0_1.Text = "Invoice / Account #"
        '
        'XrTable4Cell0_2
        '
        Me.XrTable4Cell0_2.Dpi = 254.0!
        Me.XrTable4Cell0_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable4Cell0_2.Name = "XrTable4Cell0_2"
        Me.XrTable4Cell0_2.StylePriority.UseFont = False
        Me.XrTable4Cell0_2.Text = "Amount"
        '
        'XrTable4Row1
        '
        Me.XrTable4Row1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell1_0, Me.XrTable4Cell1_1, Me.XrTable4Cell1_2})
        Me.XrTable4Row1.Name = "XrTable4Row1"
        '
        'XrTable4Cell1_0
        '
        Me.XrTable4Cell1_0.Dpi = 254.0!
        Me.XrTable4Cell1_0.Name = "XrTable4Cell1_0"
        Me.XrTable4Cell1_0.Text = ""
        '
        'XrTable4Cell1_1
        '
        Me.XrTable4Cell1_1.Dpi = 254.0!
        Me.XrTable4Cell1_1.Name = "XrTable4Cell1_1"
        Me.XrTable4Cell1_1.Text = ""
        '
        'XrTable4Cell1_2
        '
        Me.XrTable4Cell1_2.Dpi = 254.0!
        Me.XrTable4Cell1_2.Name = "XrTable4Cell1_2"
        Me.XrTable4Cell1_2.Text = ""
        '
        'XrTable4Row2
        '
        Me.XrTable4Row2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell2_0, Me.XrTable4Cell2_1, Me.XrTable4Cell2_2})
        Me.XrTable4Row2.Name = "XrTable4Row2"
        '
        'XrTable4Cell2_0
        '
        Me.XrTable4Cell2_0.Dpi = 254.0!
        Me.XrTable4Cell2_0.Name = "XrTable4Cell2_0"
        Me.XrTable4Cell2_0.Text = ""
        '
        'XrTable4Cell2_1
        '
        Me.XrTable4Cell2_1.Dpi = 254.0!
        Me.XrTable4Cell2_1.Name = "XrTable4Cell2_1"
        Me.XrTable4Cell2_1.Text = ""
        '
        'XrTable4Cell2_2
        '
        Me.XrTable4Cell2_2.Dpi = 254.0!
        Me.XrTable4Cell2_2.Name = "XrTable4Cell2_2"
        Me.XrTable4Cell2_2.Text = ""
        '
        'XrTable4Row3
        '
        Me.XrTable4Row3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell3_0, Me.XrTable4Cell3_1, Me.XrTable4Cell3_2})
        Me.XrTable4Row3.Name = "XrTable4Row3"
        '
        'XrTable4Cell3_0
        '
        Me.XrTable4Cell3_0.Dpi = 254.0!
        Me.XrTable4Cell3_0.Name = "XrTable4Cell3_0"
        Me.XrTable4Cell3_0.Text = ""
        '
        'XrTable4Cell3_1
        '
        Me.XrTable4Cell3_1.Dpi = 254.0!
        Me.XrTable4Cell3_1.Name = "XrTable4Cell3_1"
        Me.XrTable4Cell3_1.Text = ""
        '
        'XrTable4Cell3_2
        '
        Me.XrTable4Cell3_2.Dpi = 254.0!
        Me.XrTable4Cell3_2.Name = "XrTable4Cell3_2"
        Me.XrTable4Cell3_2.Text = ""
        '
        'XrTable4Row4
        '
        Me.XrTable4Row4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell4_0, Me.XrTable4Cell4_1, Me.XrTable4Cell4_2})
        Me.XrTable4Row4.Name = "XrTable4Row4"
        '
        'XrTable4Cell4_0
        '
        Me.XrTable4Cell4_0.Dpi = 254.0!
        Me.XrTable4Cell4_0.Name = "XrTable4Cell4_0"
        Me.XrTable4Cell4_0.Text = ""
        '
        'XrTable4Cell4_1
        '
        Me.XrTable4Cell4_1.Dpi = 254.0!
        Me.XrTable4Cell4_1.Name = "XrTable4Cell4_1"
        Me.XrTable4Cell4_1.Text = ""
        '
        'XrTable4Cell4_2
        '
        Me.XrTable4Cell4_2.Dpi = 254.0!
        Me.XrTable4Cell4_2.Name = "XrTable4Cell4_2"
        Me.XrTable4Cell4_2.Text = ""
        '
        'XrTable4Row5
        '
        Me.XrTable4Row5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell5_0, Me.XrTable4Cell5_1, Me.XrTable4Cell5_2})
        Me.XrTable4Row5.Name = "XrTable4Row5"
        '
        'XrTable4Cell5_0
        '
        Me.XrTable4Cell5_0.Dpi = 254.0!
        Me.XrTable4Cell5_0.Name = "XrTable4Cell5_0"
        Me.XrTable4Cell5_0.Text = ""
        '
        'XrTable4Cell5_1
        '
        Me.XrTable4Cell5_1.Dpi = 254.0!
        Me.XrTable4Cell5_1.Name = "XrTable4Cell5_1"
        Me.XrTable4Cell5_1.Text = ""
        '
        'XrTable4Cell5_2
        '
        Me.XrTable4Cell5_2.Dpi = 254.0!
        Me.XrTable4Cell5_2.Name = "XrTable4Cell5_2"
        Me.XrTable4Cell5_2.Text = ""
        '
        'XrTable4Row6
        '
        Me.XrTable4Row6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell6_0, Me.XrTable4Cell6_1, Me.XrTable4Cell6_2})
        Me.XrTable4Row6.Name = "XrTable4Row6"
        '
        'XrTable4Cell6_0
        '
        Me.XrTable4Cell6_0.Dpi = 254.0!
        Me.XrTable4Cell6_0.Name = "XrTable4Cell6_0"
        Me.XrTable4Cell6_0.Text = ""
        '
        'XrTable4Cell6_1
        '
        Me.XrTable4Cell6_1.Dpi = 254.0!
        Me.XrTable4Cell6_1.Name = "XrTable4Cell6_1"
        Me.XrTable4Cell6_1.Text = ""
        '
        'XrTable4Cell6_2
        '
        Me.XrTable4Cell6_2.Dpi = 254.0!
        Me.XrTable4Cell6_2.Name = "XrTable4Cell6_2"
        Me.XrTable4Cell6_2.Text = ""
        '
        'XrTable4Row7
        '
        Me.XrTable4Row7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell7_0, Me.XrTable4Cell7_1, Me.XrTable4Cell7_2})
        Me.XrTable4Row7.Name = "XrTable4Row7"
        '
        'XrTable4Cell7_0
        '
        Me.XrTable4Cell7_0.Dpi = 254.0!
        Me.XrTable4Cell7_0.Name = "XrTable4Cell7_0"
        Me.XrTable4Cell7_0.Text = ""
        '
        'XrTable4Cell7_1
        '
        Me.XrTable4Cell7_1.Dpi = 254.0!
        Me.XrTable4Cell7_1.Name = "XrTable4Cell7_1"
        Me.XrTable4Cell7_1.Text = ""
        '
        'XrTable4Cell7_2
        '
        Me.XrTable4Cell7_2.Dpi = 254.0!
        Me.XrTable4Cell7_2.Name = "XrTable4Cell7_2"
        Me.XrTable4Cell7_2.Text = ""
        '
        'XrTable4Row8
        '
        Me.XrTable4Row8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell8_0, Me.XrTable4Cell8_1, Me.XrTable4Cell8_2})
        Me.XrTable4Row8.Name = "XrTable4Row8"
        '
        'XrTable4Cell8_0
        '
        Me.XrTable4Cell8_0.Dpi = 254.0!
        Me.XrTable4Cell8_0.Name = "XrTable4Cell8_0"
        Me.XrTable4Cell8_0.Text = ""
        '
        'XrTable4Cell8_1
        '
        Me.XrTable4Cell8_1.Dpi = 254.0!
        Me.XrTable4Cell8_1.Name = "XrTable4Cell8_1"
        Me.XrTable4Cell8_1.Text = ""
        '
        'XrTable4Cell8_2
        '
        Me.XrTable4Cell8_2.Dpi = 254.0!
        Me.XrTable4Cell8_2.Name = "XrTable4Cell8_2"
        Me.XrTable4Cell8_2.Text = ""
        '
        'XrTable4Row9
        '
        Me.XrTable4Row9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell9_0, Me.XrTable4Cell9_1, Me.XrTable4Cell9_2})
        Me.XrTable4Row9.Name = "XrTable4Row9"
        '
        'XrTable4Cell9_0
        '
        Me.XrTable4Cell9_0.Dpi = 254.0!
        Me.XrTable4Cell9_0.Name = "XrTable4Cell9_0"
        Me.XrTable4Cell9_0.Text = ""
        '
        'XrTable4Cell9_1
        '
        Me.XrTable4Cell9_1.Dpi = 254.0!
        Me.XrTable4Cell9_1.Name = "XrTable4Cell9_1"
        Me.XrTable4Cell9_1.Text = ""
        '
        'XrTable4Cell9_2
        '
        Me.XrTable4Cell9_2.Dpi = 254.0!
        Me.XrTable4Cell9_2.Name = "XrTable4Cell9_2"
        Me.XrTable4Cell9_2.Text = ""
        '
        'XrTable4Row10
        '
        Me.XrTable4Row10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTable4Cell10_0, Me.XrTable4Cell10_1, Me.XrTable4Cell10_2})
        Me.XrTable4Row10.Name = "XrTable4Row10"
        '
        'XrTable4Cell10_0
        '
        Me.XrTable4Cell10_0.Dpi = 254.0!
        Me.XrTable4Cell10_0.Name = "XrTable4Cell10_0"
        Me.XrTable4Cell10_0.Text = ""
        '
        'XrTable4Cell10_1
        '
        Me.XrTable4Cell10_1.Dpi = 254.0!
        Me.XrTable4Cell10_1.Name = "XrTable4Cell10_1"
        Me.XrTable4Cell10_1.Text = ""
        '
        'XrTable4Cell10_2
        '
        Me.XrTable4Cell10_2.Dpi = 254.0!
        Me.XrTable4Cell10_2.Name = "XrTable4Cell10_2"
        Me.XrTable4Cell10_2.Text = ""
        '
        'TopMarginBand1
        '
        Me.TopMarginBand1.Dpi = 254.0!
        Me.TopMarginBand1.HeightF = 0.0!
        Me.TopMarginBand1.Name = "TopMarginBand1"
        Me.TopMarginBand1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand1.Dpi = 254.0!
        Me.BottomMarginBand1.HeightF = 254.0!
        Me.BottomMarginBand1.Name = "BottomMarginBand1"
        Me.BottomMarginBand1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BatchCheckPrinting
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageFooter, Me.TopMarginBand1, Me.BottomMarginBand1})
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 254)
        Me.PageHeight = 2794
        Me.PageWidth = 2159
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.Version = "13.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPayableTo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAmountNumbers As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAmountWords As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAddress As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMemo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCheckNumber As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CheckPayableTo_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAmount_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents lblWarning As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CheckPayableTo_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAmount_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrTable1Row0 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell0_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell0_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell0_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Row1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell1_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell1_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell1_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell2_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell2_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell2_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell3_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell3_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell3_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Row4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell4_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell4_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell4_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Row5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell5_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell5_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell5_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Row6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell6_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell6_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell6_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Row7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell7_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell7_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell7_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Row8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell8_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell8_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell8_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Row9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell9_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell9_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell9_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Row10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable1Cell10_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell10_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1Cell10_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row0 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell0_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell0_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell0_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell1_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell1_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell1_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell2_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell2_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell2_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell3_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell3_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell3_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell4_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell4_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell4_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell5_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell5_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell5_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell6_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell6_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell6_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell7_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell7_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell7_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell8_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell8_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell8_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell9_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell9_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell9_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Row10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable2Cell10_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell10_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2Cell10_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row0 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell0_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell0_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell0_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell1_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell1_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell1_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell2_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell2_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell2_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell3_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell3_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell3_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell4_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell4_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell4_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell5_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell5_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell5_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell6_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell6_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell6_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell7_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell7_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell7_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell8_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell8_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell8_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell9_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell9_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell9_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Row10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable3Cell10_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell10_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3Cell10_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row0 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell0_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell0_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell0_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell1_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell1_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell1_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell2_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell2_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell2_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell3_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell3_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell3_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell4_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell4_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell4_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell5_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell5_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell5_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell6_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell6_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell6_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell7_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell7_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell7_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell8_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell8_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell8_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell9_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell9_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell9_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Row10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable4Cell10_0 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell10_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4Cell10_2 As DevExpress.XtraReports.UI.XRTableCell
End Class
