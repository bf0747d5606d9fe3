Partial Class frmSS
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ReduceOperation1 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSS))
        Me.StylesRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.StylesRibbonPageGroup()
        Me.GalleryChangeStyleItem1 = New DevExpress.XtraSpreadsheet.UI.GalleryChangeStyleItem()
        Me.SS1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.SpreadsheetCommandBarButtonItem1 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem2 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem3 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem4 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem5 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem6 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem7 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem8 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem9 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem10 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem11 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem12 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup()
        Me.ChangeFontNameItem1 = New DevExpress.XtraSpreadsheet.UI.ChangeFontNameItem()
        Me.RepositoryItemFontEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemFontEdit()
        Me.ChangeFontSizeItem1 = New DevExpress.XtraSpreadsheet.UI.ChangeFontSizeItem()
        Me.RepositoryItemSpreadsheetFontSizeEdit1 = New DevExpress.XtraSpreadsheet.Design.RepositoryItemSpreadsheetFontSizeEdit()
        Me.SpreadsheetCommandBarButtonItem13 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem14 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.BarButtonGroup2 = New DevExpress.XtraBars.BarButtonGroup()
        Me.SpreadsheetCommandBarCheckItem1 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem2 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem3 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem4 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.BarButtonGroup3 = New DevExpress.XtraBars.BarButtonGroup()
        Me.SpreadsheetCommandBarSubItem1 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarButtonItem15 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem16 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem17 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem18 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem19 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem20 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem21 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem22 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem23 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem24 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem25 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem26 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem27 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.BarButtonGroup4 = New DevExpress.XtraBars.BarButtonGroup()
        Me.ChangeCellFillColorItem1 = New DevExpress.XtraSpreadsheet.UI.ChangeCellFillColorItem()
        Me.ChangeFontColorItem1 = New DevExpress.XtraSpreadsheet.UI.ChangeFontColorItem()
        Me.BarButtonGroup5 = New DevExpress.XtraBars.BarButtonGroup()
        Me.SpreadsheetCommandBarCheckItem5 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem6 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem7 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.BarButtonGroup6 = New DevExpress.XtraBars.BarButtonGroup()
        Me.SpreadsheetCommandBarCheckItem8 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem9 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem10 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.BarButtonGroup7 = New DevExpress.XtraBars.BarButtonGroup()
        Me.SpreadsheetCommandBarButtonItem28 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem29 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarCheckItem11 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarSubItem2 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarCheckItem12 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarButtonItem30 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem31 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem32 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.BarButtonGroup8 = New DevExpress.XtraBars.BarButtonGroup()
        Me.SpreadsheetCommandBarSubItem3 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarButtonItem33 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem34 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem35 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem36 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem37 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem38 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem39 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.BarButtonGroup9 = New DevExpress.XtraBars.BarButtonGroup()
        Me.SpreadsheetCommandBarButtonItem40 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem41 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarSubItem4 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarButtonItem42 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem43 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem44 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarSubItem5 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarButtonItem45 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem46 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem47 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarSubItem6 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarButtonItem48 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem49 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem50 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarSubItem7 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarButtonItem51 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem52 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem53 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem54 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem55 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarSubItem8 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarButtonItem56 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem57 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem58 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem59 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarSubItem9 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarButtonItem60 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem61 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem62 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem63 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem64 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem65 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem66 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem67 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarSubItem10 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarCheckItem13 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem14 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem15 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarSubItem11 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarCheckItem16 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem17 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.PageSetupPaperKindItem1 = New DevExpress.XtraSpreadsheet.UI.PageSetupPaperKindItem()
        Me.SpreadsheetCommandBarSubItem12 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.FunctionsFinancialItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsFinancialItem()
        Me.FunctionsLogicalItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsLogicalItem()
        Me.FunctionsTextItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsTextItem()
        Me.FunctionsDateAndTimeItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsDateAndTimeItem()
        Me.FunctionsLookupAndReferenceItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsLookupAndReferenceItem()
        Me.FunctionsMathAndTrigonometryItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsMathAndTrigonometryItem()
        Me.SpreadsheetCommandBarSubItem13 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.FunctionsStatisticalItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsStatisticalItem()
        Me.FunctionsEngineeringItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsEngineeringItem()
        Me.FunctionsCubeItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsCubeItem()
        Me.FunctionsInformationItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsInformationItem()
        Me.FunctionsCompatibilityItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsCompatibilityItem()
        Me.SpreadsheetCommandBarCheckItem18 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem19 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarButtonItem73 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem74 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem75 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.FileRibbonPage1 = New DevExpress.XtraSpreadsheet.UI.FileRibbonPage()
        Me.CommonRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.CommonRibbonPageGroup()
        Me.HomeRibbonPage1 = New DevExpress.XtraSpreadsheet.UI.HomeRibbonPage()
        Me.ClipboardRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.ClipboardRibbonPageGroup()
        Me.FontRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.FontRibbonPageGroup()
        Me.AlignmentRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.AlignmentRibbonPageGroup()
        Me.NumberRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.NumberRibbonPageGroup()
        Me.CellsRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.EditingRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.EditingRibbonPageGroup()
        Me.InsertRibbonPage1 = New DevExpress.XtraSpreadsheet.UI.InsertRibbonPage()
        Me.IllustrationsRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.IllustrationsRibbonPageGroup()
        Me.LinksRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.LinksRibbonPageGroup()
        Me.PageLayoutRibbonPage1 = New DevExpress.XtraSpreadsheet.UI.PageLayoutRibbonPage()
        Me.PageSetupRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.PageSetupRibbonPageGroup()
        Me.FormulasRibbonPage1 = New DevExpress.XtraSpreadsheet.UI.FormulasRibbonPage()
        Me.FunctionLibraryRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.FunctionLibraryRibbonPageGroup()
        Me.ViewRibbonPage1 = New DevExpress.XtraSpreadsheet.UI.ViewRibbonPage()
        Me.ShowRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.ShowRibbonPageGroup()
        Me.ZoomRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.ZoomRibbonPageGroup()
        Me.SpreadsheetBarController1 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetBarController()
        Me.SpreadsheetCommandBarButtonItem68 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem69 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem70 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem71 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem72 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpreadsheetFontSizeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpreadsheetBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StylesRibbonPageGroup1
        '
        Me.StylesRibbonPageGroup1.ItemLinks.Add(Me.GalleryChangeStyleItem1)
        Me.StylesRibbonPageGroup1.Name = "StylesRibbonPageGroup1"
        '
        'GalleryChangeStyleItem1
        '
        Me.GalleryChangeStyleItem1.Gallery.ColumnCount = 6
        Me.GalleryChangeStyleItem1.Gallery.ImageSize = New System.Drawing.Size(110, 17)
        Me.GalleryChangeStyleItem1.Gallery.RowCount = 9
        Me.GalleryChangeStyleItem1.Id = 71
        Me.GalleryChangeStyleItem1.Name = "GalleryChangeStyleItem1"
        '
        'SS1
        '
        Me.SS1.AllowDrop = True
        Me.SS1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SS1.Location = New System.Drawing.Point(0, 142)
        Me.SS1.MenuManager = Me.RibbonControl1
        Me.SS1.Name = "SS1"
        Me.SS1.Options.Export.Csv.Culture = New System.Globalization.CultureInfo("")
        Me.SS1.Options.Export.Txt.Culture = New System.Globalization.CultureInfo("")
        Me.SS1.Options.Export.Txt.ValueSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.SS1.Options.Import.Csv.Culture = New System.Globalization.CultureInfo("")
        Me.SS1.Options.Import.ThrowExceptionOnInvalidDocument = False
        Me.SS1.Options.Import.Txt.Culture = New System.Globalization.CultureInfo("")
        Me.SS1.Size = New System.Drawing.Size(1101, 499)
        Me.SS1.TabIndex = 0
        Me.SS1.Text = "SpreadsheetControl1"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.SpreadsheetCommandBarButtonItem1, Me.SpreadsheetCommandBarButtonItem2, Me.SpreadsheetCommandBarButtonItem3, Me.SpreadsheetCommandBarButtonItem4, Me.SpreadsheetCommandBarButtonItem5, Me.SpreadsheetCommandBarButtonItem6, Me.SpreadsheetCommandBarButtonItem7, Me.SpreadsheetCommandBarButtonItem8, Me.SpreadsheetCommandBarButtonItem9, Me.SpreadsheetCommandBarButtonItem10, Me.SpreadsheetCommandBarButtonItem11, Me.SpreadsheetCommandBarButtonItem12, Me.BarButtonGroup1, Me.ChangeFontNameItem1, Me.ChangeFontSizeItem1, Me.SpreadsheetCommandBarButtonItem13, Me.SpreadsheetCommandBarButtonItem14, Me.BarButtonGroup2, Me.SpreadsheetCommandBarCheckItem1, Me.SpreadsheetCommandBarCheckItem2, Me.SpreadsheetCommandBarCheckItem3, Me.SpreadsheetCommandBarCheckItem4, Me.BarButtonGroup3, Me.SpreadsheetCommandBarSubItem1, Me.SpreadsheetCommandBarButtonItem15, Me.SpreadsheetCommandBarButtonItem16, Me.SpreadsheetCommandBarButtonItem17, Me.SpreadsheetCommandBarButtonItem18, Me.SpreadsheetCommandBarButtonItem19, Me.SpreadsheetCommandBarButtonItem20, Me.SpreadsheetCommandBarButtonItem21, Me.SpreadsheetCommandBarButtonItem22, Me.SpreadsheetCommandBarButtonItem23, Me.SpreadsheetCommandBarButtonItem24, Me.SpreadsheetCommandBarButtonItem25, Me.SpreadsheetCommandBarButtonItem26, Me.SpreadsheetCommandBarButtonItem27, Me.BarButtonGroup4, Me.ChangeCellFillColorItem1, Me.ChangeFontColorItem1, Me.BarButtonGroup5, Me.SpreadsheetCommandBarCheckItem5, Me.SpreadsheetCommandBarCheckItem6, Me.SpreadsheetCommandBarCheckItem7, Me.BarButtonGroup6, Me.SpreadsheetCommandBarCheckItem8, Me.SpreadsheetCommandBarCheckItem9, Me.SpreadsheetCommandBarCheckItem10, Me.BarButtonGroup7, Me.SpreadsheetCommandBarButtonItem28, Me.SpreadsheetCommandBarButtonItem29, Me.SpreadsheetCommandBarCheckItem11, Me.SpreadsheetCommandBarSubItem2, Me.SpreadsheetCommandBarCheckItem12, Me.SpreadsheetCommandBarButtonItem30, Me.SpreadsheetCommandBarButtonItem31, Me.SpreadsheetCommandBarButtonItem32, Me.BarButtonGroup8, Me.SpreadsheetCommandBarSubItem3, Me.SpreadsheetCommandBarButtonItem33, Me.SpreadsheetCommandBarButtonItem34, Me.SpreadsheetCommandBarButtonItem35, Me.SpreadsheetCommandBarButtonItem36, Me.SpreadsheetCommandBarButtonItem37, Me.SpreadsheetCommandBarButtonItem38, Me.SpreadsheetCommandBarButtonItem39, Me.BarButtonGroup9, Me.SpreadsheetCommandBarButtonItem40, Me.SpreadsheetCommandBarButtonItem41, Me.GalleryChangeStyleItem1, Me.SpreadsheetCommandBarSubItem4, Me.SpreadsheetCommandBarButtonItem42, Me.SpreadsheetCommandBarButtonItem43, Me.SpreadsheetCommandBarButtonItem44, Me.SpreadsheetCommandBarSubItem5, Me.SpreadsheetCommandBarButtonItem45, Me.SpreadsheetCommandBarButtonItem46, Me.SpreadsheetCommandBarButtonItem47, Me.SpreadsheetCommandBarSubItem6, Me.SpreadsheetCommandBarButtonItem48, Me.SpreadsheetCommandBarButtonItem49, Me.SpreadsheetCommandBarButtonItem50, Me.SpreadsheetCommandBarSubItem7, Me.SpreadsheetCommandBarButtonItem51, Me.SpreadsheetCommandBarButtonItem52, Me.SpreadsheetCommandBarButtonItem53, Me.SpreadsheetCommandBarButtonItem54, Me.SpreadsheetCommandBarButtonItem55, Me.SpreadsheetCommandBarSubItem8, Me.SpreadsheetCommandBarButtonItem56, Me.SpreadsheetCommandBarButtonItem57, Me.SpreadsheetCommandBarButtonItem58, Me.SpreadsheetCommandBarButtonItem59, Me.SpreadsheetCommandBarSubItem9, Me.SpreadsheetCommandBarButtonItem60, Me.SpreadsheetCommandBarButtonItem61, Me.SpreadsheetCommandBarButtonItem62, Me.SpreadsheetCommandBarButtonItem63, Me.SpreadsheetCommandBarButtonItem64, Me.SpreadsheetCommandBarButtonItem65, Me.SpreadsheetCommandBarButtonItem66, Me.SpreadsheetCommandBarButtonItem67, Me.SpreadsheetCommandBarSubItem10, Me.SpreadsheetCommandBarCheckItem13, Me.SpreadsheetCommandBarCheckItem14, Me.SpreadsheetCommandBarCheckItem15, Me.SpreadsheetCommandBarSubItem11, Me.SpreadsheetCommandBarCheckItem16, Me.SpreadsheetCommandBarCheckItem17, Me.PageSetupPaperKindItem1, Me.SpreadsheetCommandBarSubItem12, Me.FunctionsFinancialItem1, Me.FunctionsLogicalItem1, Me.FunctionsTextItem1, Me.FunctionsDateAndTimeItem1, Me.FunctionsLookupAndReferenceItem1, Me.FunctionsMathAndTrigonometryItem1, Me.SpreadsheetCommandBarSubItem13, Me.FunctionsStatisticalItem1, Me.FunctionsEngineeringItem1, Me.FunctionsCubeItem1, Me.FunctionsInformationItem1, Me.FunctionsCompatibilityItem1, Me.SpreadsheetCommandBarCheckItem18, Me.SpreadsheetCommandBarCheckItem19, Me.SpreadsheetCommandBarButtonItem73, Me.SpreadsheetCommandBarButtonItem74, Me.SpreadsheetCommandBarButtonItem75})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 130
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.FileRibbonPage1, Me.HomeRibbonPage1, Me.InsertRibbonPage1, Me.PageLayoutRibbonPage1, Me.FormulasRibbonPage1, Me.ViewRibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemFontEdit1, Me.RepositoryItemSpreadsheetFontSizeEdit1})
        Me.RibbonControl1.Size = New System.Drawing.Size(1101, 142)
        '
        'SpreadsheetCommandBarButtonItem1
        '
        Me.SpreadsheetCommandBarButtonItem1.CommandName = "FileNew"
        Me.SpreadsheetCommandBarButtonItem1.Id = 11
        Me.SpreadsheetCommandBarButtonItem1.Name = "SpreadsheetCommandBarButtonItem1"
        '
        'SpreadsheetCommandBarButtonItem2
        '
        Me.SpreadsheetCommandBarButtonItem2.CommandName = "FileOpen"
        Me.SpreadsheetCommandBarButtonItem2.Id = 12
        Me.SpreadsheetCommandBarButtonItem2.Name = "SpreadsheetCommandBarButtonItem2"
        '
        'SpreadsheetCommandBarButtonItem3
        '
        Me.SpreadsheetCommandBarButtonItem3.CommandName = "FileSave"
        Me.SpreadsheetCommandBarButtonItem3.Id = 13
        Me.SpreadsheetCommandBarButtonItem3.Name = "SpreadsheetCommandBarButtonItem3"
        '
        'SpreadsheetCommandBarButtonItem4
        '
        Me.SpreadsheetCommandBarButtonItem4.CommandName = "FileSaveAs"
        Me.SpreadsheetCommandBarButtonItem4.Id = 14
        Me.SpreadsheetCommandBarButtonItem4.Name = "SpreadsheetCommandBarButtonItem4"
        '
        'SpreadsheetCommandBarButtonItem5
        '
        Me.SpreadsheetCommandBarButtonItem5.CommandName = "FileQuickPrint"
        Me.SpreadsheetCommandBarButtonItem5.Id = 15
        Me.SpreadsheetCommandBarButtonItem5.Name = "SpreadsheetCommandBarButtonItem5"
        '
        'SpreadsheetCommandBarButtonItem6
        '
        Me.SpreadsheetCommandBarButtonItem6.CommandName = "FilePrint"
        Me.SpreadsheetCommandBarButtonItem6.Id = 16
        Me.SpreadsheetCommandBarButtonItem6.Name = "SpreadsheetCommandBarButtonItem6"
        '
        'SpreadsheetCommandBarButtonItem7
        '
        Me.SpreadsheetCommandBarButtonItem7.CommandName = "FilePrintPreview"
        Me.SpreadsheetCommandBarButtonItem7.Id = 17
        Me.SpreadsheetCommandBarButtonItem7.Name = "SpreadsheetCommandBarButtonItem7"
        '
        'SpreadsheetCommandBarButtonItem8
        '
        Me.SpreadsheetCommandBarButtonItem8.CommandName = "FileUndo"
        Me.SpreadsheetCommandBarButtonItem8.Id = 18
        Me.SpreadsheetCommandBarButtonItem8.Name = "SpreadsheetCommandBarButtonItem8"
        '
        'SpreadsheetCommandBarButtonItem9
        '
        Me.SpreadsheetCommandBarButtonItem9.CommandName = "FileRedo"
        Me.SpreadsheetCommandBarButtonItem9.Id = 19
        Me.SpreadsheetCommandBarButtonItem9.Name = "SpreadsheetCommandBarButtonItem9"
        '
        'SpreadsheetCommandBarButtonItem10
        '
        Me.SpreadsheetCommandBarButtonItem10.CommandName = "PasteSelection"
        Me.SpreadsheetCommandBarButtonItem10.Id = 20
        Me.SpreadsheetCommandBarButtonItem10.Name = "SpreadsheetCommandBarButtonItem10"
        Me.SpreadsheetCommandBarButtonItem10.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem11
        '
        Me.SpreadsheetCommandBarButtonItem11.CommandName = "CutSelection"
        Me.SpreadsheetCommandBarButtonItem11.Id = 21
        Me.SpreadsheetCommandBarButtonItem11.Name = "SpreadsheetCommandBarButtonItem11"
        Me.SpreadsheetCommandBarButtonItem11.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem12
        '
        Me.SpreadsheetCommandBarButtonItem12.CommandName = "CopySelection"
        Me.SpreadsheetCommandBarButtonItem12.Id = 22
        Me.SpreadsheetCommandBarButtonItem12.Name = "SpreadsheetCommandBarButtonItem12"
        Me.SpreadsheetCommandBarButtonItem12.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.Id = 1
        Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontNameItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontSizeItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem13)
        Me.BarButtonGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem14)
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        Me.BarButtonGroup1.Tag = "{B0CA3FA8-82D6-4BC4-BD31-D9AE56C1D033}"
        '
        'ChangeFontNameItem1
        '
        Me.ChangeFontNameItem1.Edit = Me.RepositoryItemFontEdit1
        Me.ChangeFontNameItem1.Id = 23
        Me.ChangeFontNameItem1.Name = "ChangeFontNameItem1"
        '
        'RepositoryItemFontEdit1
        '
        Me.RepositoryItemFontEdit1.AutoHeight = False
        Me.RepositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemFontEdit1.Name = "RepositoryItemFontEdit1"
        '
        'ChangeFontSizeItem1
        '
        Me.ChangeFontSizeItem1.Edit = Me.RepositoryItemSpreadsheetFontSizeEdit1
        Me.ChangeFontSizeItem1.Id = 24
        Me.ChangeFontSizeItem1.Name = "ChangeFontSizeItem1"
        '
        'RepositoryItemSpreadsheetFontSizeEdit1
        '
        Me.RepositoryItemSpreadsheetFontSizeEdit1.AutoHeight = False
        Me.RepositoryItemSpreadsheetFontSizeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpreadsheetFontSizeEdit1.Control = Me.SS1
        Me.RepositoryItemSpreadsheetFontSizeEdit1.Name = "RepositoryItemSpreadsheetFontSizeEdit1"
        '
        'SpreadsheetCommandBarButtonItem13
        '
        Me.SpreadsheetCommandBarButtonItem13.ButtonGroupTag = "{B0CA3FA8-82D6-4BC4-BD31-D9AE56C1D033}"
        Me.SpreadsheetCommandBarButtonItem13.CommandName = "FormatIncreaseFontSize"
        Me.SpreadsheetCommandBarButtonItem13.Id = 25
        Me.SpreadsheetCommandBarButtonItem13.Name = "SpreadsheetCommandBarButtonItem13"
        Me.SpreadsheetCommandBarButtonItem13.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarButtonItem14
        '
        Me.SpreadsheetCommandBarButtonItem14.ButtonGroupTag = "{B0CA3FA8-82D6-4BC4-BD31-D9AE56C1D033}"
        Me.SpreadsheetCommandBarButtonItem14.CommandName = "FormatDecreaseFontSize"
        Me.SpreadsheetCommandBarButtonItem14.Id = 26
        Me.SpreadsheetCommandBarButtonItem14.Name = "SpreadsheetCommandBarButtonItem14"
        Me.SpreadsheetCommandBarButtonItem14.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup2
        '
        Me.BarButtonGroup2.Id = 2
        Me.BarButtonGroup2.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem2)
        Me.BarButtonGroup2.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem3)
        Me.BarButtonGroup2.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem4)
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        Me.BarButtonGroup2.Tag = "{56C139FB-52E5-405B-A03F-FA7DCABD1D17}"
        '
        'SpreadsheetCommandBarCheckItem1
        '
        Me.SpreadsheetCommandBarCheckItem1.ButtonGroupTag = "{56C139FB-52E5-405B-A03F-FA7DCABD1D17}"
        Me.SpreadsheetCommandBarCheckItem1.CommandName = "FormatFontBold"
        Me.SpreadsheetCommandBarCheckItem1.Id = 27
        Me.SpreadsheetCommandBarCheckItem1.Name = "SpreadsheetCommandBarCheckItem1"
        Me.SpreadsheetCommandBarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem2
        '
        Me.SpreadsheetCommandBarCheckItem2.ButtonGroupTag = "{56C139FB-52E5-405B-A03F-FA7DCABD1D17}"
        Me.SpreadsheetCommandBarCheckItem2.CommandName = "FormatFontItalic"
        Me.SpreadsheetCommandBarCheckItem2.Id = 28
        Me.SpreadsheetCommandBarCheckItem2.Name = "SpreadsheetCommandBarCheckItem2"
        Me.SpreadsheetCommandBarCheckItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem3
        '
        Me.SpreadsheetCommandBarCheckItem3.ButtonGroupTag = "{56C139FB-52E5-405B-A03F-FA7DCABD1D17}"
        Me.SpreadsheetCommandBarCheckItem3.CommandName = "FormatFontUnderline"
        Me.SpreadsheetCommandBarCheckItem3.Id = 29
        Me.SpreadsheetCommandBarCheckItem3.Name = "SpreadsheetCommandBarCheckItem3"
        Me.SpreadsheetCommandBarCheckItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem4
        '
        Me.SpreadsheetCommandBarCheckItem4.ButtonGroupTag = "{56C139FB-52E5-405B-A03F-FA7DCABD1D17}"
        Me.SpreadsheetCommandBarCheckItem4.CommandName = "FormatFontStrikeout"
        Me.SpreadsheetCommandBarCheckItem4.Id = 30
        Me.SpreadsheetCommandBarCheckItem4.Name = "SpreadsheetCommandBarCheckItem4"
        Me.SpreadsheetCommandBarCheckItem4.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup3
        '
        Me.BarButtonGroup3.Id = 3
        Me.BarButtonGroup3.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem1)
        Me.BarButtonGroup3.Name = "BarButtonGroup3"
        Me.BarButtonGroup3.Tag = "{DDB05A32-9207-4556-85CB-FE3403A197C7}"
        '
        'SpreadsheetCommandBarSubItem1
        '
        Me.SpreadsheetCommandBarSubItem1.ButtonGroupTag = "{DDB05A32-9207-4556-85CB-FE3403A197C7}"
        Me.SpreadsheetCommandBarSubItem1.CommandName = "FormatBordersCommandGroup"
        Me.SpreadsheetCommandBarSubItem1.Id = 31
        Me.SpreadsheetCommandBarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem19), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem20), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem21), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem22), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem23), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem24), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem25), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem26), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem27)})
        Me.SpreadsheetCommandBarSubItem1.Name = "SpreadsheetCommandBarSubItem1"
        Me.SpreadsheetCommandBarSubItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarButtonItem15
        '
        Me.SpreadsheetCommandBarButtonItem15.CommandName = "FormatBottomBorder"
        Me.SpreadsheetCommandBarButtonItem15.Id = 32
        Me.SpreadsheetCommandBarButtonItem15.Name = "SpreadsheetCommandBarButtonItem15"
        '
        'SpreadsheetCommandBarButtonItem16
        '
        Me.SpreadsheetCommandBarButtonItem16.CommandName = "FormatTopBorder"
        Me.SpreadsheetCommandBarButtonItem16.Id = 33
        Me.SpreadsheetCommandBarButtonItem16.Name = "SpreadsheetCommandBarButtonItem16"
        '
        'SpreadsheetCommandBarButtonItem17
        '
        Me.SpreadsheetCommandBarButtonItem17.CommandName = "FormatLeftBorder"
        Me.SpreadsheetCommandBarButtonItem17.Id = 34
        Me.SpreadsheetCommandBarButtonItem17.Name = "SpreadsheetCommandBarButtonItem17"
        '
        'SpreadsheetCommandBarButtonItem18
        '
        Me.SpreadsheetCommandBarButtonItem18.CommandName = "FormatRightBorder"
        Me.SpreadsheetCommandBarButtonItem18.Id = 35
        Me.SpreadsheetCommandBarButtonItem18.Name = "SpreadsheetCommandBarButtonItem18"
        '
        'SpreadsheetCommandBarButtonItem19
        '
        Me.SpreadsheetCommandBarButtonItem19.CommandName = "FormatNoBorders"
        Me.SpreadsheetCommandBarButtonItem19.Id = 36
        Me.SpreadsheetCommandBarButtonItem19.Name = "SpreadsheetCommandBarButtonItem19"
        '
        'SpreadsheetCommandBarButtonItem20
        '
        Me.SpreadsheetCommandBarButtonItem20.CommandName = "FormatAllBorders"
        Me.SpreadsheetCommandBarButtonItem20.Id = 37
        Me.SpreadsheetCommandBarButtonItem20.Name = "SpreadsheetCommandBarButtonItem20"
        '
        'SpreadsheetCommandBarButtonItem21
        '
        Me.SpreadsheetCommandBarButtonItem21.CommandName = "FormatOutsideBorders"
        Me.SpreadsheetCommandBarButtonItem21.Id = 38
        Me.SpreadsheetCommandBarButtonItem21.Name = "SpreadsheetCommandBarButtonItem21"
        '
        'SpreadsheetCommandBarButtonItem22
        '
        Me.SpreadsheetCommandBarButtonItem22.CommandName = "FormatThickBorder"
        Me.SpreadsheetCommandBarButtonItem22.Id = 39
        Me.SpreadsheetCommandBarButtonItem22.Name = "SpreadsheetCommandBarButtonItem22"
        '
        'SpreadsheetCommandBarButtonItem23
        '
        Me.SpreadsheetCommandBarButtonItem23.CommandName = "FormatBottomDoubleBorder"
        Me.SpreadsheetCommandBarButtonItem23.Id = 40
        Me.SpreadsheetCommandBarButtonItem23.Name = "SpreadsheetCommandBarButtonItem23"
        '
        'SpreadsheetCommandBarButtonItem24
        '
        Me.SpreadsheetCommandBarButtonItem24.CommandName = "FormatBottomThickBorder"
        Me.SpreadsheetCommandBarButtonItem24.Id = 41
        Me.SpreadsheetCommandBarButtonItem24.Name = "SpreadsheetCommandBarButtonItem24"
        '
        'SpreadsheetCommandBarButtonItem25
        '
        Me.SpreadsheetCommandBarButtonItem25.CommandName = "FormatTopAndBottomBorder"
        Me.SpreadsheetCommandBarButtonItem25.Id = 42
        Me.SpreadsheetCommandBarButtonItem25.Name = "SpreadsheetCommandBarButtonItem25"
        '
        'SpreadsheetCommandBarButtonItem26
        '
        Me.SpreadsheetCommandBarButtonItem26.CommandName = "FormatTopAndThickBottomBorder"
        Me.SpreadsheetCommandBarButtonItem26.Id = 43
        Me.SpreadsheetCommandBarButtonItem26.Name = "SpreadsheetCommandBarButtonItem26"
        '
        'SpreadsheetCommandBarButtonItem27
        '
        Me.SpreadsheetCommandBarButtonItem27.CommandName = "FormatTopAndDoubleBottomBorder"
        Me.SpreadsheetCommandBarButtonItem27.Id = 44
        Me.SpreadsheetCommandBarButtonItem27.Name = "SpreadsheetCommandBarButtonItem27"
        '
        'BarButtonGroup4
        '
        Me.BarButtonGroup4.Id = 4
        Me.BarButtonGroup4.ItemLinks.Add(Me.ChangeCellFillColorItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ChangeFontColorItem1)
        Me.BarButtonGroup4.Name = "BarButtonGroup4"
        Me.BarButtonGroup4.Tag = "{C2275623-04A3-41E8-8D6A-EB5C7F8541D1}"
        '
        'ChangeCellFillColorItem1
        '
        Me.ChangeCellFillColorItem1.Id = 45
        Me.ChangeCellFillColorItem1.Name = "ChangeCellFillColorItem1"
        '
        'ChangeFontColorItem1
        '
        Me.ChangeFontColorItem1.Id = 46
        Me.ChangeFontColorItem1.Name = "ChangeFontColorItem1"
        '
        'BarButtonGroup5
        '
        Me.BarButtonGroup5.Id = 5
        Me.BarButtonGroup5.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem5)
        Me.BarButtonGroup5.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem6)
        Me.BarButtonGroup5.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem7)
        Me.BarButtonGroup5.Name = "BarButtonGroup5"
        Me.BarButtonGroup5.Tag = "{03A0322B-12A2-4434-A487-8B5AAF64CCFC}"
        '
        'SpreadsheetCommandBarCheckItem5
        '
        Me.SpreadsheetCommandBarCheckItem5.ButtonGroupTag = "{03A0322B-12A2-4434-A487-8B5AAF64CCFC}"
        Me.SpreadsheetCommandBarCheckItem5.CommandName = "FormatAlignmentTop"
        Me.SpreadsheetCommandBarCheckItem5.Id = 47
        Me.SpreadsheetCommandBarCheckItem5.Name = "SpreadsheetCommandBarCheckItem5"
        Me.SpreadsheetCommandBarCheckItem5.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem6
        '
        Me.SpreadsheetCommandBarCheckItem6.ButtonGroupTag = "{03A0322B-12A2-4434-A487-8B5AAF64CCFC}"
        Me.SpreadsheetCommandBarCheckItem6.CommandName = "FormatAlignmentMiddle"
        Me.SpreadsheetCommandBarCheckItem6.Id = 48
        Me.SpreadsheetCommandBarCheckItem6.Name = "SpreadsheetCommandBarCheckItem6"
        Me.SpreadsheetCommandBarCheckItem6.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem7
        '
        Me.SpreadsheetCommandBarCheckItem7.ButtonGroupTag = "{03A0322B-12A2-4434-A487-8B5AAF64CCFC}"
        Me.SpreadsheetCommandBarCheckItem7.CommandName = "FormatAlignmentBottom"
        Me.SpreadsheetCommandBarCheckItem7.Id = 49
        Me.SpreadsheetCommandBarCheckItem7.Name = "SpreadsheetCommandBarCheckItem7"
        Me.SpreadsheetCommandBarCheckItem7.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup6
        '
        Me.BarButtonGroup6.Id = 6
        Me.BarButtonGroup6.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem8)
        Me.BarButtonGroup6.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem9)
        Me.BarButtonGroup6.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem10)
        Me.BarButtonGroup6.Name = "BarButtonGroup6"
        Me.BarButtonGroup6.Tag = "{ECC693B7-EF59-4007-A0DB-A9550214A0F2}"
        '
        'SpreadsheetCommandBarCheckItem8
        '
        Me.SpreadsheetCommandBarCheckItem8.ButtonGroupTag = "{ECC693B7-EF59-4007-A0DB-A9550214A0F2}"
        Me.SpreadsheetCommandBarCheckItem8.CommandName = "FormatAlignmentLeft"
        Me.SpreadsheetCommandBarCheckItem8.Id = 50
        Me.SpreadsheetCommandBarCheckItem8.Name = "SpreadsheetCommandBarCheckItem8"
        Me.SpreadsheetCommandBarCheckItem8.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem9
        '
        Me.SpreadsheetCommandBarCheckItem9.ButtonGroupTag = "{ECC693B7-EF59-4007-A0DB-A9550214A0F2}"
        Me.SpreadsheetCommandBarCheckItem9.CommandName = "FormatAlignmentCenter"
        Me.SpreadsheetCommandBarCheckItem9.Id = 51
        Me.SpreadsheetCommandBarCheckItem9.Name = "SpreadsheetCommandBarCheckItem9"
        Me.SpreadsheetCommandBarCheckItem9.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem10
        '
        Me.SpreadsheetCommandBarCheckItem10.ButtonGroupTag = "{ECC693B7-EF59-4007-A0DB-A9550214A0F2}"
        Me.SpreadsheetCommandBarCheckItem10.CommandName = "FormatAlignmentRight"
        Me.SpreadsheetCommandBarCheckItem10.Id = 52
        Me.SpreadsheetCommandBarCheckItem10.Name = "SpreadsheetCommandBarCheckItem10"
        Me.SpreadsheetCommandBarCheckItem10.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup7
        '
        Me.BarButtonGroup7.Id = 7
        Me.BarButtonGroup7.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem28)
        Me.BarButtonGroup7.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem29)
        Me.BarButtonGroup7.Name = "BarButtonGroup7"
        Me.BarButtonGroup7.Tag = "{A5E37DED-106E-44FC-8044-CE3824C08225}"
        '
        'SpreadsheetCommandBarButtonItem28
        '
        Me.SpreadsheetCommandBarButtonItem28.ButtonGroupTag = "{A5E37DED-106E-44FC-8044-CE3824C08225}"
        Me.SpreadsheetCommandBarButtonItem28.CommandName = "FormatDecreaseIndent"
        Me.SpreadsheetCommandBarButtonItem28.Id = 53
        Me.SpreadsheetCommandBarButtonItem28.Name = "SpreadsheetCommandBarButtonItem28"
        Me.SpreadsheetCommandBarButtonItem28.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarButtonItem29
        '
        Me.SpreadsheetCommandBarButtonItem29.ButtonGroupTag = "{A5E37DED-106E-44FC-8044-CE3824C08225}"
        Me.SpreadsheetCommandBarButtonItem29.CommandName = "FormatIncreaseIndent"
        Me.SpreadsheetCommandBarButtonItem29.Id = 54
        Me.SpreadsheetCommandBarButtonItem29.Name = "SpreadsheetCommandBarButtonItem29"
        Me.SpreadsheetCommandBarButtonItem29.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem11
        '
        Me.SpreadsheetCommandBarCheckItem11.CommandName = "FormatWrapText"
        Me.SpreadsheetCommandBarCheckItem11.Id = 55
        Me.SpreadsheetCommandBarCheckItem11.Name = "SpreadsheetCommandBarCheckItem11"
        Me.SpreadsheetCommandBarCheckItem11.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarSubItem2
        '
        Me.SpreadsheetCommandBarSubItem2.CommandName = "EditingMergeCellsCommandGroup"
        Me.SpreadsheetCommandBarSubItem2.Id = 56
        Me.SpreadsheetCommandBarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem12), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem30), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem31), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem32)})
        Me.SpreadsheetCommandBarSubItem2.Name = "SpreadsheetCommandBarSubItem2"
        Me.SpreadsheetCommandBarSubItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarCheckItem12
        '
        Me.SpreadsheetCommandBarCheckItem12.CommandName = "EditingMergeAndCenterCells"
        Me.SpreadsheetCommandBarCheckItem12.Id = 57
        Me.SpreadsheetCommandBarCheckItem12.Name = "SpreadsheetCommandBarCheckItem12"
        '
        'SpreadsheetCommandBarButtonItem30
        '
        Me.SpreadsheetCommandBarButtonItem30.CommandName = "EditingMergeCellsAcross"
        Me.SpreadsheetCommandBarButtonItem30.Id = 58
        Me.SpreadsheetCommandBarButtonItem30.Name = "SpreadsheetCommandBarButtonItem30"
        '
        'SpreadsheetCommandBarButtonItem31
        '
        Me.SpreadsheetCommandBarButtonItem31.CommandName = "EditingMergeCells"
        Me.SpreadsheetCommandBarButtonItem31.Id = 59
        Me.SpreadsheetCommandBarButtonItem31.Name = "SpreadsheetCommandBarButtonItem31"
        '
        'SpreadsheetCommandBarButtonItem32
        '
        Me.SpreadsheetCommandBarButtonItem32.CommandName = "EditingUnmergeCells"
        Me.SpreadsheetCommandBarButtonItem32.Id = 60
        Me.SpreadsheetCommandBarButtonItem32.Name = "SpreadsheetCommandBarButtonItem32"
        '
        'BarButtonGroup8
        '
        Me.BarButtonGroup8.Id = 8
        Me.BarButtonGroup8.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem3)
        Me.BarButtonGroup8.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem38)
        Me.BarButtonGroup8.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem39)
        Me.BarButtonGroup8.Name = "BarButtonGroup8"
        Me.BarButtonGroup8.Tag = "{508C2CE6-E1C8-4DD1-BA50-6C210FDB31B0}"
        '
        'SpreadsheetCommandBarSubItem3
        '
        Me.SpreadsheetCommandBarSubItem3.ButtonGroupTag = "{508C2CE6-E1C8-4DD1-BA50-6C210FDB31B0}"
        Me.SpreadsheetCommandBarSubItem3.CommandName = "FormatNumberAccountingCommandGroup"
        Me.SpreadsheetCommandBarSubItem3.Id = 61
        Me.SpreadsheetCommandBarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem33), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem34), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem35), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem36), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem37)})
        Me.SpreadsheetCommandBarSubItem3.Name = "SpreadsheetCommandBarSubItem3"
        Me.SpreadsheetCommandBarSubItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarButtonItem33
        '
        Me.SpreadsheetCommandBarButtonItem33.CommandName = "FormatNumberAccountingUS"
        Me.SpreadsheetCommandBarButtonItem33.Id = 62
        Me.SpreadsheetCommandBarButtonItem33.Name = "SpreadsheetCommandBarButtonItem33"
        '
        'SpreadsheetCommandBarButtonItem34
        '
        Me.SpreadsheetCommandBarButtonItem34.CommandName = "FormatNumberAccountingUK"
        Me.SpreadsheetCommandBarButtonItem34.Id = 63
        Me.SpreadsheetCommandBarButtonItem34.Name = "SpreadsheetCommandBarButtonItem34"
        '
        'SpreadsheetCommandBarButtonItem35
        '
        Me.SpreadsheetCommandBarButtonItem35.CommandName = "FormatNumberAccountingEuro"
        Me.SpreadsheetCommandBarButtonItem35.Id = 64
        Me.SpreadsheetCommandBarButtonItem35.Name = "SpreadsheetCommandBarButtonItem35"
        '
        'SpreadsheetCommandBarButtonItem36
        '
        Me.SpreadsheetCommandBarButtonItem36.CommandName = "FormatNumberAccountingPRC"
        Me.SpreadsheetCommandBarButtonItem36.Id = 65
        Me.SpreadsheetCommandBarButtonItem36.Name = "SpreadsheetCommandBarButtonItem36"
        '
        'SpreadsheetCommandBarButtonItem37
        '
        Me.SpreadsheetCommandBarButtonItem37.CommandName = "FormatNumberAccountingSwiss"
        Me.SpreadsheetCommandBarButtonItem37.Id = 66
        Me.SpreadsheetCommandBarButtonItem37.Name = "SpreadsheetCommandBarButtonItem37"
        '
        'SpreadsheetCommandBarButtonItem38
        '
        Me.SpreadsheetCommandBarButtonItem38.ButtonGroupTag = "{508C2CE6-E1C8-4DD1-BA50-6C210FDB31B0}"
        Me.SpreadsheetCommandBarButtonItem38.CommandName = "FormatNumberPercent"
        Me.SpreadsheetCommandBarButtonItem38.Id = 67
        Me.SpreadsheetCommandBarButtonItem38.Name = "SpreadsheetCommandBarButtonItem38"
        Me.SpreadsheetCommandBarButtonItem38.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarButtonItem39
        '
        Me.SpreadsheetCommandBarButtonItem39.ButtonGroupTag = "{508C2CE6-E1C8-4DD1-BA50-6C210FDB31B0}"
        Me.SpreadsheetCommandBarButtonItem39.CommandName = "FormatNumberAccounting"
        Me.SpreadsheetCommandBarButtonItem39.Id = 68
        Me.SpreadsheetCommandBarButtonItem39.Name = "SpreadsheetCommandBarButtonItem39"
        Me.SpreadsheetCommandBarButtonItem39.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup9
        '
        Me.BarButtonGroup9.Id = 9
        Me.BarButtonGroup9.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem40)
        Me.BarButtonGroup9.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem41)
        Me.BarButtonGroup9.Name = "BarButtonGroup9"
        Me.BarButtonGroup9.Tag = "{BBAB348B-BDB2-487A-A883-EFB9982DC698}"
        '
        'SpreadsheetCommandBarButtonItem40
        '
        Me.SpreadsheetCommandBarButtonItem40.ButtonGroupTag = "{BBAB348B-BDB2-487A-A883-EFB9982DC698}"
        Me.SpreadsheetCommandBarButtonItem40.CommandName = "FormatNumberIncreaseDecimal"
        Me.SpreadsheetCommandBarButtonItem40.Id = 69
        Me.SpreadsheetCommandBarButtonItem40.Name = "SpreadsheetCommandBarButtonItem40"
        Me.SpreadsheetCommandBarButtonItem40.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarButtonItem41
        '
        Me.SpreadsheetCommandBarButtonItem41.ButtonGroupTag = "{BBAB348B-BDB2-487A-A883-EFB9982DC698}"
        Me.SpreadsheetCommandBarButtonItem41.CommandName = "FormatNumberDecreaseDecimal"
        Me.SpreadsheetCommandBarButtonItem41.Id = 70
        Me.SpreadsheetCommandBarButtonItem41.Name = "SpreadsheetCommandBarButtonItem41"
        Me.SpreadsheetCommandBarButtonItem41.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarSubItem4
        '
        Me.SpreadsheetCommandBarSubItem4.CommandName = "InsertCellsCommandGroup"
        Me.SpreadsheetCommandBarSubItem4.Id = 72
        Me.SpreadsheetCommandBarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem42), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem43), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem44)})
        Me.SpreadsheetCommandBarSubItem4.Name = "SpreadsheetCommandBarSubItem4"
        '
        'SpreadsheetCommandBarButtonItem42
        '
        Me.SpreadsheetCommandBarButtonItem42.CommandName = "InsertSheetRows"
        Me.SpreadsheetCommandBarButtonItem42.Id = 73
        Me.SpreadsheetCommandBarButtonItem42.Name = "SpreadsheetCommandBarButtonItem42"
        '
        'SpreadsheetCommandBarButtonItem43
        '
        Me.SpreadsheetCommandBarButtonItem43.CommandName = "InsertSheetColumns"
        Me.SpreadsheetCommandBarButtonItem43.Id = 74
        Me.SpreadsheetCommandBarButtonItem43.Name = "SpreadsheetCommandBarButtonItem43"
        '
        'SpreadsheetCommandBarButtonItem44
        '
        Me.SpreadsheetCommandBarButtonItem44.CommandName = "InsertSheet"
        Me.SpreadsheetCommandBarButtonItem44.Id = 75
        Me.SpreadsheetCommandBarButtonItem44.Name = "SpreadsheetCommandBarButtonItem44"
        '
        'SpreadsheetCommandBarSubItem5
        '
        Me.SpreadsheetCommandBarSubItem5.CommandName = "RemoveCellsCommandGroup"
        Me.SpreadsheetCommandBarSubItem5.Id = 76
        Me.SpreadsheetCommandBarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem45), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem46), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem47)})
        Me.SpreadsheetCommandBarSubItem5.Name = "SpreadsheetCommandBarSubItem5"
        '
        'SpreadsheetCommandBarButtonItem45
        '
        Me.SpreadsheetCommandBarButtonItem45.CommandName = "RemoveSheetRows"
        Me.SpreadsheetCommandBarButtonItem45.Id = 77
        Me.SpreadsheetCommandBarButtonItem45.Name = "SpreadsheetCommandBarButtonItem45"
        '
        'SpreadsheetCommandBarButtonItem46
        '
        Me.SpreadsheetCommandBarButtonItem46.CommandName = "RemoveSheetColumns"
        Me.SpreadsheetCommandBarButtonItem46.Id = 78
        Me.SpreadsheetCommandBarButtonItem46.Name = "SpreadsheetCommandBarButtonItem46"
        '
        'SpreadsheetCommandBarButtonItem47
        '
        Me.SpreadsheetCommandBarButtonItem47.CommandName = "RemoveSheet"
        Me.SpreadsheetCommandBarButtonItem47.Id = 79
        Me.SpreadsheetCommandBarButtonItem47.Name = "SpreadsheetCommandBarButtonItem47"
        '
        'SpreadsheetCommandBarSubItem6
        '
        Me.SpreadsheetCommandBarSubItem6.CommandName = "FormatCommandGroup"
        Me.SpreadsheetCommandBarSubItem6.Id = 80
        Me.SpreadsheetCommandBarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem48), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem49), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem50)})
        Me.SpreadsheetCommandBarSubItem6.Name = "SpreadsheetCommandBarSubItem6"
        '
        'SpreadsheetCommandBarButtonItem48
        '
        Me.SpreadsheetCommandBarButtonItem48.CommandName = "FormatAutoFitRowHeight"
        Me.SpreadsheetCommandBarButtonItem48.Id = 81
        Me.SpreadsheetCommandBarButtonItem48.Name = "SpreadsheetCommandBarButtonItem48"
        '
        'SpreadsheetCommandBarButtonItem49
        '
        Me.SpreadsheetCommandBarButtonItem49.CommandName = "FormatAutoFitColumnWidth"
        Me.SpreadsheetCommandBarButtonItem49.Id = 82
        Me.SpreadsheetCommandBarButtonItem49.Name = "SpreadsheetCommandBarButtonItem49"
        '
        'SpreadsheetCommandBarButtonItem50
        '
        Me.SpreadsheetCommandBarButtonItem50.CommandName = "RenameSheet"
        Me.SpreadsheetCommandBarButtonItem50.Id = 83
        Me.SpreadsheetCommandBarButtonItem50.Name = "SpreadsheetCommandBarButtonItem50"
        '
        'SpreadsheetCommandBarSubItem7
        '
        Me.SpreadsheetCommandBarSubItem7.CommandName = "EditingAutoSumCommandGroup"
        Me.SpreadsheetCommandBarSubItem7.Id = 84
        Me.SpreadsheetCommandBarSubItem7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem51), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem52), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem53), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem54), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem55)})
        Me.SpreadsheetCommandBarSubItem7.Name = "SpreadsheetCommandBarSubItem7"
        Me.SpreadsheetCommandBarSubItem7.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem51
        '
        Me.SpreadsheetCommandBarButtonItem51.CommandName = "FunctionsInsertSum"
        Me.SpreadsheetCommandBarButtonItem51.Id = 85
        Me.SpreadsheetCommandBarButtonItem51.Name = "SpreadsheetCommandBarButtonItem51"
        '
        'SpreadsheetCommandBarButtonItem52
        '
        Me.SpreadsheetCommandBarButtonItem52.CommandName = "FunctionsInsertAverage"
        Me.SpreadsheetCommandBarButtonItem52.Id = 86
        Me.SpreadsheetCommandBarButtonItem52.Name = "SpreadsheetCommandBarButtonItem52"
        '
        'SpreadsheetCommandBarButtonItem53
        '
        Me.SpreadsheetCommandBarButtonItem53.CommandName = "FunctionsInsertCountNumbers"
        Me.SpreadsheetCommandBarButtonItem53.Id = 87
        Me.SpreadsheetCommandBarButtonItem53.Name = "SpreadsheetCommandBarButtonItem53"
        '
        'SpreadsheetCommandBarButtonItem54
        '
        Me.SpreadsheetCommandBarButtonItem54.CommandName = "FunctionsInsertMax"
        Me.SpreadsheetCommandBarButtonItem54.Id = 88
        Me.SpreadsheetCommandBarButtonItem54.Name = "SpreadsheetCommandBarButtonItem54"
        '
        'SpreadsheetCommandBarButtonItem55
        '
        Me.SpreadsheetCommandBarButtonItem55.CommandName = "FunctionsInsertMin"
        Me.SpreadsheetCommandBarButtonItem55.Id = 89
        Me.SpreadsheetCommandBarButtonItem55.Name = "SpreadsheetCommandBarButtonItem55"
        '
        'SpreadsheetCommandBarSubItem8
        '
        Me.SpreadsheetCommandBarSubItem8.CommandName = "EditingFillCommandGroup"
        Me.SpreadsheetCommandBarSubItem8.Id = 90
        Me.SpreadsheetCommandBarSubItem8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem56), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem57), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem58), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem59)})
        Me.SpreadsheetCommandBarSubItem8.Name = "SpreadsheetCommandBarSubItem8"
        Me.SpreadsheetCommandBarSubItem8.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem56
        '
        Me.SpreadsheetCommandBarButtonItem56.CommandName = "EditingFillDown"
        Me.SpreadsheetCommandBarButtonItem56.Id = 91
        Me.SpreadsheetCommandBarButtonItem56.Name = "SpreadsheetCommandBarButtonItem56"
        '
        'SpreadsheetCommandBarButtonItem57
        '
        Me.SpreadsheetCommandBarButtonItem57.CommandName = "EditingFillRight"
        Me.SpreadsheetCommandBarButtonItem57.Id = 92
        Me.SpreadsheetCommandBarButtonItem57.Name = "SpreadsheetCommandBarButtonItem57"
        '
        'SpreadsheetCommandBarButtonItem58
        '
        Me.SpreadsheetCommandBarButtonItem58.CommandName = "EditingFillUp"
        Me.SpreadsheetCommandBarButtonItem58.Id = 93
        Me.SpreadsheetCommandBarButtonItem58.Name = "SpreadsheetCommandBarButtonItem58"
        '
        'SpreadsheetCommandBarButtonItem59
        '
        Me.SpreadsheetCommandBarButtonItem59.CommandName = "EditingFillLeft"
        Me.SpreadsheetCommandBarButtonItem59.Id = 94
        Me.SpreadsheetCommandBarButtonItem59.Name = "SpreadsheetCommandBarButtonItem59"
        '
        'SpreadsheetCommandBarSubItem9
        '
        Me.SpreadsheetCommandBarSubItem9.CommandName = "FormatClearCommandGroup"
        Me.SpreadsheetCommandBarSubItem9.Id = 95
        Me.SpreadsheetCommandBarSubItem9.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem60), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem61), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem62), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem63), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem64), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem65)})
        Me.SpreadsheetCommandBarSubItem9.Name = "SpreadsheetCommandBarSubItem9"
        Me.SpreadsheetCommandBarSubItem9.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem60
        '
        Me.SpreadsheetCommandBarButtonItem60.CommandName = "FormatClearAll"
        Me.SpreadsheetCommandBarButtonItem60.Id = 96
        Me.SpreadsheetCommandBarButtonItem60.Name = "SpreadsheetCommandBarButtonItem60"
        '
        'SpreadsheetCommandBarButtonItem61
        '
        Me.SpreadsheetCommandBarButtonItem61.CommandName = "FormatClearFormats"
        Me.SpreadsheetCommandBarButtonItem61.Id = 97
        Me.SpreadsheetCommandBarButtonItem61.Name = "SpreadsheetCommandBarButtonItem61"
        '
        'SpreadsheetCommandBarButtonItem62
        '
        Me.SpreadsheetCommandBarButtonItem62.CommandName = "FormatClearContents"
        Me.SpreadsheetCommandBarButtonItem62.Id = 98
        Me.SpreadsheetCommandBarButtonItem62.Name = "SpreadsheetCommandBarButtonItem62"
        '
        'SpreadsheetCommandBarButtonItem63
        '
        Me.SpreadsheetCommandBarButtonItem63.CommandName = "FormatClearComments"
        Me.SpreadsheetCommandBarButtonItem63.Id = 99
        Me.SpreadsheetCommandBarButtonItem63.Name = "SpreadsheetCommandBarButtonItem63"
        '
        'SpreadsheetCommandBarButtonItem64
        '
        Me.SpreadsheetCommandBarButtonItem64.CommandName = "FormatClearHyperlinks"
        Me.SpreadsheetCommandBarButtonItem64.Id = 100
        Me.SpreadsheetCommandBarButtonItem64.Name = "SpreadsheetCommandBarButtonItem64"
        '
        'SpreadsheetCommandBarButtonItem65
        '
        Me.SpreadsheetCommandBarButtonItem65.CommandName = "FormatRemoveHyperlinks"
        Me.SpreadsheetCommandBarButtonItem65.Id = 101
        Me.SpreadsheetCommandBarButtonItem65.Name = "SpreadsheetCommandBarButtonItem65"
        '
        'SpreadsheetCommandBarButtonItem66
        '
        Me.SpreadsheetCommandBarButtonItem66.CommandName = "InsertPicture"
        Me.SpreadsheetCommandBarButtonItem66.Id = 102
        Me.SpreadsheetCommandBarButtonItem66.Name = "SpreadsheetCommandBarButtonItem66"
        '
        'SpreadsheetCommandBarButtonItem67
        '
        Me.SpreadsheetCommandBarButtonItem67.CommandName = "InsertHyperlink"
        Me.SpreadsheetCommandBarButtonItem67.Id = 103
        Me.SpreadsheetCommandBarButtonItem67.Name = "SpreadsheetCommandBarButtonItem67"
        '
        'SpreadsheetCommandBarSubItem10
        '
        Me.SpreadsheetCommandBarSubItem10.CommandName = "PageSetupMarginsCommandGroup"
        Me.SpreadsheetCommandBarSubItem10.Id = 104
        Me.SpreadsheetCommandBarSubItem10.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem13), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem15)})
        Me.SpreadsheetCommandBarSubItem10.Name = "SpreadsheetCommandBarSubItem10"
        '
        'SpreadsheetCommandBarCheckItem13
        '
        Me.SpreadsheetCommandBarCheckItem13.CommandName = "PageSetupMarginsNormal"
        Me.SpreadsheetCommandBarCheckItem13.Id = 105
        Me.SpreadsheetCommandBarCheckItem13.Name = "SpreadsheetCommandBarCheckItem13"
        '
        'SpreadsheetCommandBarCheckItem14
        '
        Me.SpreadsheetCommandBarCheckItem14.CommandName = "PageSetupMarginsWide"
        Me.SpreadsheetCommandBarCheckItem14.Id = 106
        Me.SpreadsheetCommandBarCheckItem14.Name = "SpreadsheetCommandBarCheckItem14"
        '
        'SpreadsheetCommandBarCheckItem15
        '
        Me.SpreadsheetCommandBarCheckItem15.CommandName = "PageSetupMarginsNarrow"
        Me.SpreadsheetCommandBarCheckItem15.Id = 107
        Me.SpreadsheetCommandBarCheckItem15.Name = "SpreadsheetCommandBarCheckItem15"
        '
        'SpreadsheetCommandBarSubItem11
        '
        Me.SpreadsheetCommandBarSubItem11.CommandName = "PageSetupOrientationCommandGroup"
        Me.SpreadsheetCommandBarSubItem11.Id = 108
        Me.SpreadsheetCommandBarSubItem11.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem17)})
        Me.SpreadsheetCommandBarSubItem11.Name = "SpreadsheetCommandBarSubItem11"
        '
        'SpreadsheetCommandBarCheckItem16
        '
        Me.SpreadsheetCommandBarCheckItem16.CommandName = "PageSetupOrientationPortrait"
        Me.SpreadsheetCommandBarCheckItem16.Id = 109
        Me.SpreadsheetCommandBarCheckItem16.Name = "SpreadsheetCommandBarCheckItem16"
        '
        'SpreadsheetCommandBarCheckItem17
        '
        Me.SpreadsheetCommandBarCheckItem17.CommandName = "PageSetupOrientationLandscape"
        Me.SpreadsheetCommandBarCheckItem17.Id = 110
        Me.SpreadsheetCommandBarCheckItem17.Name = "SpreadsheetCommandBarCheckItem17"
        '
        'PageSetupPaperKindItem1
        '
        Me.PageSetupPaperKindItem1.Id = 111
        Me.PageSetupPaperKindItem1.Name = "PageSetupPaperKindItem1"
        '
        'SpreadsheetCommandBarSubItem12
        '
        Me.SpreadsheetCommandBarSubItem12.CommandName = "FunctionsAutoSumCommandGroup"
        Me.SpreadsheetCommandBarSubItem12.Id = 112
        Me.SpreadsheetCommandBarSubItem12.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem51), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem52), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem53), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem54), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem55)})
        Me.SpreadsheetCommandBarSubItem12.Name = "SpreadsheetCommandBarSubItem12"
        '
        'FunctionsFinancialItem1
        '
        Me.FunctionsFinancialItem1.Id = 113
        Me.FunctionsFinancialItem1.Name = "FunctionsFinancialItem1"
        '
        'FunctionsLogicalItem1
        '
        Me.FunctionsLogicalItem1.Id = 114
        Me.FunctionsLogicalItem1.Name = "FunctionsLogicalItem1"
        '
        'FunctionsTextItem1
        '
        Me.FunctionsTextItem1.Id = 115
        Me.FunctionsTextItem1.Name = "FunctionsTextItem1"
        '
        'FunctionsDateAndTimeItem1
        '
        Me.FunctionsDateAndTimeItem1.Id = 116
        Me.FunctionsDateAndTimeItem1.Name = "FunctionsDateAndTimeItem1"
        '
        'FunctionsLookupAndReferenceItem1
        '
        Me.FunctionsLookupAndReferenceItem1.Id = 117
        Me.FunctionsLookupAndReferenceItem1.Name = "FunctionsLookupAndReferenceItem1"
        '
        'FunctionsMathAndTrigonometryItem1
        '
        Me.FunctionsMathAndTrigonometryItem1.Id = 118
        Me.FunctionsMathAndTrigonometryItem1.Name = "FunctionsMathAndTrigonometryItem1"
        '
        'SpreadsheetCommandBarSubItem13
        '
        Me.SpreadsheetCommandBarSubItem13.CommandName = "FunctionsMoreCommandGroup"
        Me.SpreadsheetCommandBarSubItem13.Id = 119
        Me.SpreadsheetCommandBarSubItem13.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsStatisticalItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsEngineeringItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsCubeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsInformationItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsCompatibilityItem1)})
        Me.SpreadsheetCommandBarSubItem13.Name = "SpreadsheetCommandBarSubItem13"
        '
        'FunctionsStatisticalItem1
        '
        Me.FunctionsStatisticalItem1.Id = 120
        Me.FunctionsStatisticalItem1.Name = "FunctionsStatisticalItem1"
        '
        'FunctionsEngineeringItem1
        '
        Me.FunctionsEngineeringItem1.Id = 121
        Me.FunctionsEngineeringItem1.Name = "FunctionsEngineeringItem1"
        '
        'FunctionsCubeItem1
        '
        Me.FunctionsCubeItem1.Id = 122
        Me.FunctionsCubeItem1.Name = "FunctionsCubeItem1"
        '
        'FunctionsInformationItem1
        '
        Me.FunctionsInformationItem1.Id = 123
        Me.FunctionsInformationItem1.Name = "FunctionsInformationItem1"
        '
        'FunctionsCompatibilityItem1
        '
        Me.FunctionsCompatibilityItem1.Id = 124
        Me.FunctionsCompatibilityItem1.Name = "FunctionsCompatibilityItem1"
        '
        'SpreadsheetCommandBarCheckItem18
        '
        Me.SpreadsheetCommandBarCheckItem18.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem18.CommandName = "ViewShowGridlines"
        Me.SpreadsheetCommandBarCheckItem18.Id = 125
        Me.SpreadsheetCommandBarCheckItem18.Name = "SpreadsheetCommandBarCheckItem18"
        '
        'SpreadsheetCommandBarCheckItem19
        '
        Me.SpreadsheetCommandBarCheckItem19.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem19.CommandName = "ViewShowHeadings"
        Me.SpreadsheetCommandBarCheckItem19.Id = 126
        Me.SpreadsheetCommandBarCheckItem19.Name = "SpreadsheetCommandBarCheckItem19"
        '
        'SpreadsheetCommandBarButtonItem73
        '
        Me.SpreadsheetCommandBarButtonItem73.CommandName = "ViewZoomOut"
        Me.SpreadsheetCommandBarButtonItem73.Id = 127
        Me.SpreadsheetCommandBarButtonItem73.Name = "SpreadsheetCommandBarButtonItem73"
        '
        'SpreadsheetCommandBarButtonItem74
        '
        Me.SpreadsheetCommandBarButtonItem74.CommandName = "ViewZoomIn"
        Me.SpreadsheetCommandBarButtonItem74.Id = 128
        Me.SpreadsheetCommandBarButtonItem74.Name = "SpreadsheetCommandBarButtonItem74"
        '
        'SpreadsheetCommandBarButtonItem75
        '
        Me.SpreadsheetCommandBarButtonItem75.CommandName = "ViewZoom100Percent"
        Me.SpreadsheetCommandBarButtonItem75.Id = 129
        Me.SpreadsheetCommandBarButtonItem75.Name = "SpreadsheetCommandBarButtonItem75"
        '
        'FileRibbonPage1
        '
        Me.FileRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonRibbonPageGroup1})
        Me.FileRibbonPage1.Name = "FileRibbonPage1"
        '
        'CommonRibbonPageGroup1
        '
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem1)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem2)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem3)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem4)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem5)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem6)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem7)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem8)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem9)
        Me.CommonRibbonPageGroup1.Name = "CommonRibbonPageGroup1"
        '
        'HomeRibbonPage1
        '
        Me.HomeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ClipboardRibbonPageGroup1, Me.FontRibbonPageGroup1, Me.AlignmentRibbonPageGroup1, Me.NumberRibbonPageGroup1, Me.StylesRibbonPageGroup1, Me.CellsRibbonPageGroup1, Me.EditingRibbonPageGroup1})
        Me.HomeRibbonPage1.Name = "HomeRibbonPage1"
        ReduceOperation1.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
        ReduceOperation1.Group = Me.StylesRibbonPageGroup1
        ReduceOperation1.ItemLinkIndex = 0
        ReduceOperation1.ItemLinksCount = 0
        ReduceOperation1.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.Gallery
        Me.HomeRibbonPage1.ReduceOperations.Add(ReduceOperation1)
        '
        'ClipboardRibbonPageGroup1
        '
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem10)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem11)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem12)
        Me.ClipboardRibbonPageGroup1.Name = "ClipboardRibbonPageGroup1"
        '
        'FontRibbonPageGroup1
        '
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup2)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup3)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup4)
        Me.FontRibbonPageGroup1.Name = "FontRibbonPageGroup1"
        '
        'AlignmentRibbonPageGroup1
        '
        Me.AlignmentRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup5)
        Me.AlignmentRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup6)
        Me.AlignmentRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup7)
        Me.AlignmentRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem11)
        Me.AlignmentRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem2)
        Me.AlignmentRibbonPageGroup1.Name = "AlignmentRibbonPageGroup1"
        '
        'NumberRibbonPageGroup1
        '
        Me.NumberRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup8)
        Me.NumberRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup9)
        Me.NumberRibbonPageGroup1.Name = "NumberRibbonPageGroup1"
        '
        'CellsRibbonPageGroup1
        '
        Me.CellsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem4)
        Me.CellsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem5)
        Me.CellsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem6)
        Me.CellsRibbonPageGroup1.Name = "CellsRibbonPageGroup1"
        '
        'EditingRibbonPageGroup1
        '
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem7)
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem8)
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem9)
        Me.EditingRibbonPageGroup1.Name = "EditingRibbonPageGroup1"
        '
        'InsertRibbonPage1
        '
        Me.InsertRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.IllustrationsRibbonPageGroup1, Me.LinksRibbonPageGroup1})
        Me.InsertRibbonPage1.Name = "InsertRibbonPage1"
        '
        'IllustrationsRibbonPageGroup1
        '
        Me.IllustrationsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem66)
        Me.IllustrationsRibbonPageGroup1.Name = "IllustrationsRibbonPageGroup1"
        '
        'LinksRibbonPageGroup1
        '
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem67)
        Me.LinksRibbonPageGroup1.Name = "LinksRibbonPageGroup1"
        '
        'PageLayoutRibbonPage1
        '
        Me.PageLayoutRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PageSetupRibbonPageGroup1})
        Me.PageLayoutRibbonPage1.Name = "PageLayoutRibbonPage1"
        '
        'PageSetupRibbonPageGroup1
        '
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem10)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem11)
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.PageSetupPaperKindItem1)
        Me.PageSetupRibbonPageGroup1.Name = "PageSetupRibbonPageGroup1"
        '
        'FormulasRibbonPage1
        '
        Me.FormulasRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FunctionLibraryRibbonPageGroup1})
        Me.FormulasRibbonPage1.Name = "FormulasRibbonPage1"
        '
        'FunctionLibraryRibbonPageGroup1
        '
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem12)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsFinancialItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsLogicalItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsTextItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsDateAndTimeItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsLookupAndReferenceItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.FunctionsMathAndTrigonometryItem1)
        Me.FunctionLibraryRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem13)
        Me.FunctionLibraryRibbonPageGroup1.Name = "FunctionLibraryRibbonPageGroup1"
        '
        'ViewRibbonPage1
        '
        Me.ViewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ShowRibbonPageGroup1, Me.ZoomRibbonPageGroup1})
        Me.ViewRibbonPage1.Name = "ViewRibbonPage1"
        '
        'ShowRibbonPageGroup1
        '
        Me.ShowRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem18)
        Me.ShowRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem19)
        Me.ShowRibbonPageGroup1.Name = "ShowRibbonPageGroup1"
        '
        'ZoomRibbonPageGroup1
        '
        Me.ZoomRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem73)
        Me.ZoomRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem74)
        Me.ZoomRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem75)
        Me.ZoomRibbonPageGroup1.Name = "ZoomRibbonPageGroup1"
        '
        'SpreadsheetBarController1
        '
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem2)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem3)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem4)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem5)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem6)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem7)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem8)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem9)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem10)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem11)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem12)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeFontNameItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeFontSizeItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem13)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem14)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem2)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem3)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem4)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem15)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem16)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem17)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem18)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem19)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem20)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem21)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem22)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem23)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem24)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem25)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem26)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem27)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeCellFillColorItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeFontColorItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem5)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem6)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem7)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem8)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem9)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem10)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem28)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem29)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem11)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem2)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem12)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem30)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem31)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem32)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem3)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem33)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem34)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem35)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem36)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem37)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem38)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem39)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem40)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem41)
        Me.SpreadsheetBarController1.BarItems.Add(Me.GalleryChangeStyleItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem4)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem42)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem43)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem44)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem5)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem45)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem46)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem47)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem6)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem48)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem49)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem50)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem7)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem51)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem52)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem53)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem54)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem55)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem8)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem56)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem57)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem58)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem59)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem9)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem60)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem61)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem62)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem63)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem64)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem65)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem66)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem67)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem10)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem13)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem14)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem15)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem11)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem16)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem17)
        Me.SpreadsheetBarController1.BarItems.Add(Me.PageSetupPaperKindItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem12)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem68)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem69)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem70)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem71)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem72)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsFinancialItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsLogicalItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsTextItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsDateAndTimeItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsLookupAndReferenceItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsMathAndTrigonometryItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem13)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsStatisticalItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsEngineeringItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsCubeItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsInformationItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsCompatibilityItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem18)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem19)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem73)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem74)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem75)
        Me.SpreadsheetBarController1.Control = Me.SS1
        '
        'SpreadsheetCommandBarButtonItem68
        '
        Me.SpreadsheetCommandBarButtonItem68.CommandName = "FunctionsInsertSum"
        Me.SpreadsheetCommandBarButtonItem68.Id = -1
        Me.SpreadsheetCommandBarButtonItem68.Name = "SpreadsheetCommandBarButtonItem68"
        '
        'SpreadsheetCommandBarButtonItem69
        '
        Me.SpreadsheetCommandBarButtonItem69.CommandName = "FunctionsInsertAverage"
        Me.SpreadsheetCommandBarButtonItem69.Id = -1
        Me.SpreadsheetCommandBarButtonItem69.Name = "SpreadsheetCommandBarButtonItem69"
        '
        'SpreadsheetCommandBarButtonItem70
        '
        Me.SpreadsheetCommandBarButtonItem70.CommandName = "FunctionsInsertCountNumbers"
        Me.SpreadsheetCommandBarButtonItem70.Id = -1
        Me.SpreadsheetCommandBarButtonItem70.Name = "SpreadsheetCommandBarButtonItem70"
        '
        'SpreadsheetCommandBarButtonItem71
        '
        Me.SpreadsheetCommandBarButtonItem71.CommandName = "FunctionsInsertMax"
        Me.SpreadsheetCommandBarButtonItem71.Id = -1
        Me.SpreadsheetCommandBarButtonItem71.Name = "SpreadsheetCommandBarButtonItem71"
        '
        'SpreadsheetCommandBarButtonItem72
        '
        Me.SpreadsheetCommandBarButtonItem72.CommandName = "FunctionsInsertMin"
        Me.SpreadsheetCommandBarButtonItem72.Id = -1
        Me.SpreadsheetCommandBarButtonItem72.Name = "SpreadsheetCommandBarButtonItem72"
        '
        'frmSS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1101, 641)
        Me.Controls.Add(Me.SS1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Spreadsheet"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpreadsheetFontSizeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpreadsheetBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
