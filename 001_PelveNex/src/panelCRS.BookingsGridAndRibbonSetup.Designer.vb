Partial Class panelCRS
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelCRS))
        Me.LayoutViewColumn12.ColumnEdit = Me.ckBox
        Me.LayoutViewColumn12.FieldName = "PoolRequired"
        Me.LayoutViewColumn12.Name = "LayoutViewColumn12"
        Me.LayoutViewColumn12.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumn12.OptionsColumn.FixedWidth = True
        Me.LayoutViewColumn12.Visible = True
        Me.LayoutViewColumn12.Width = 54
        '
        'ckBox
        '
        Me.ckBox.AutoHeight = False
        Me.ckBox.Caption = "Check"
        Me.ckBox.Name = "ckBox"
        Me.ckBox.ValueChecked = -1
        Me.ckBox.ValueUnchecked = 0
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn3.Caption = "Spa"
        Me.BandedGridColumn3.ColumnEdit = Me.ckBox
        Me.BandedGridColumn3.FieldName = "Spa"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.Visible = True
        '
        'BandedGridColumn4
        '
        Me.BandedGridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn4.Caption = "Games Room"
        Me.BandedGridColumn4.ColumnEdit = Me.ckBox
        Me.BandedGridColumn4.FieldName = "GamesRoom"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.Visible = True
        '
        'LayoutViewColumn17
        '
        Me.LayoutViewColumn17.FieldName = "Class"
        Me.LayoutViewColumn17.Name = "LayoutViewColumn17"
        Me.LayoutViewColumn17.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumn17.Visible = True
        Me.LayoutViewColumn17.Width = 117
        '
        'LayoutViewColumn13
        '
        Me.LayoutViewColumn13.FieldName = "Community"
        Me.LayoutViewColumn13.Name = "LayoutViewColumn13"
        Me.LayoutViewColumn13.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumn13.Visible = True
        Me.LayoutViewColumn13.Width = 215
        '
        'LayoutViewColumn8
        '
        Me.LayoutViewColumn8.FieldName = "Type"
        Me.LayoutViewColumn8.Name = "LayoutViewColumn8"
        Me.LayoutViewColumn8.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumn8.Visible = True
        Me.LayoutViewColumn8.Width = 91
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn1.Caption = "Gas Free?"
        Me.BandedGridColumn1.ColumnEdit = Me.ckBox
        Me.BandedGridColumn1.FieldName = "GasFree"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.FixedWidth = True
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 70
        '
        'LayoutViewColumn15
        '
        Me.LayoutViewColumn15.FieldName = "Confirmed"
        Me.LayoutViewColumn15.Name = "LayoutViewColumn15"
        Me.LayoutViewColumn15.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumn15.OptionsColumn.ShowInCustomizationForm = False
        Me.LayoutViewColumn15.Width = 57
        '
        'GridBand6
        '
        Me.GridBand6.Caption = "Details"
        Me.GridBand6.Columns.Add(Me.LayoutViewColumn3)
        Me.GridBand6.Columns.Add(Me.LayoutViewColumn6)
        Me.GridBand6.Columns.Add(Me.LayoutViewColumn2)
        Me.GridBand6.Columns.Add(Me.LayoutViewColumn14)
        Me.GridBand6.MinWidth = 20
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.VisibleIndex = 2
        Me.GridBand6.Width = 321
        '
        'LayoutViewColumn3
        '
        Me.LayoutViewColumn3.Caption = "Name"
        Me.LayoutViewColumn3.FieldName = "GuestName"
        Me.LayoutViewColumn3.Name = "LayoutViewColumn3"
        Me.LayoutViewColumn3.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumn3.Visible = True
        Me.LayoutViewColumn3.Width = 109
        '
        'LayoutViewColumn6
        '
        Me.LayoutViewColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.LayoutViewColumn6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutViewColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.LayoutViewColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutViewColumn6.Caption = "Guests"
        Me.LayoutViewColumn6.FieldName = "NumGuests"
        Me.LayoutViewColumn6.Name = "LayoutViewColumn6"
        Me.LayoutViewColumn6.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumn6.Visible = True
        Me.LayoutViewColumn6.Width = 73
        '
        'LayoutViewColumn2
        '
        Me.LayoutViewColumn2.Caption = "Ref"
        Me.LayoutViewColumn2.FieldName = "Ref"
        Me.LayoutViewColumn2.Name = "LayoutViewColumn2"
        Me.LayoutViewColumn2.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumn2.Visible = True
        Me.LayoutViewColumn2.Width = 69
        '
        'LayoutViewColumn14
        '
        Me.LayoutViewColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.LayoutViewColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutViewColumn14.DisplayFormat.FormatString = "#.00"
        Me.LayoutViewColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LayoutViewColumn14.FieldName = "Rate"
        Me.LayoutViewColumn14.Name = "LayoutViewColumn14"
        Me.LayoutViewColumn14.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumn14.Visible = True
        Me.LayoutViewColumn14.Width = 70
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand3})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colID, Me.colRef, Me.colGuestName, Me.colDateAdded, Me.colSaleHotel, Me.colNumGuests, Me.colBedrooms, Me.colType, Me.colDescription, Me.colArrivalDate, Me.colDepartureDate, Me.colPoolRequired, Me.colCommunity, Me.colRate, Me.colConfirmed, Me.colMCPropertyName, Me.colClass})
        Me.AdvBandedGridView1.GridControl = Me.gridBookings
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "Booking Details"
        Me.GridBand1.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridBand2})
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 415
        '
        'gridBand2
        '
        Me.gridBand2.Caption = "Dates"
        Me.gridBand2.Columns.Add(Me.colArrivalDate)
        Me.gridBand2.Columns.Add(Me.colDepartureDate)
        Me.gridBand2.Columns.Add(Me.colID)
        Me.gridBand2.Columns.Add(Me.colRef)
        Me.gridBand2.Columns.Add(Me.colDateAdded)
        Me.gridBand2.Columns.Add(Me.colSaleHotel)
        Me.gridBand2.Columns.Add(Me.colRate)
        Me.gridBand2.Columns.Add(Me.colConfirmed)
        Me.gridBand2.Columns.Add(Me.colMCPropertyName)
        Me.gridBand2.Columns.Add(Me.colNumGuests)
        Me.gridBand2.Columns.Add(Me.colGuestName)
        Me.gridBand2.Columns.Add(Me.colDescription)
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 0
        Me.gridBand2.Width = 415
        '
        'colArrivalDate
        '
        Me.colArrivalDate.FieldName = "ArrivalDate"
        Me.colArrivalDate.Name = "colArrivalDate"
        Me.colArrivalDate.Visible = True
        Me.colArrivalDate.Width = 103
        '
        'colDepartureDate
        '
        Me.colDepartureDate.FieldName = "DepartureDate"
        Me.colDepartureDate.Name = "colDepartureDate"
        Me.colDepartureDate.Visible = True
        Me.colDepartureDate.Width = 103
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.ShowInCustomizationForm = False
        Me.colID.Width = 57
        '
        'colRef
        '
        Me.colRef.FieldName = "Ref"
        Me.colRef.Name = "colRef"
        Me.colRef.Visible = True
        Me.colRef.Width = 103
        '
        'colDateAdded
        '
        Me.colDateAdded.FieldName = "DateAdded"
        Me.colDateAdded.Name = "colDateAdded"
        Me.colDateAdded.Width = 57
        '
        'colSaleHotel
        '
        Me.colSaleHotel.FieldName = "SaleHotel"
        Me.colSaleHotel.Name = "colSaleHotel"
        Me.colSaleHotel.Width = 57
        '
        'colRate
        '
        Me.colRate.FieldName = "Rate"
        Me.colRate.Name = "colRate"
        Me.colRate.Visible = True
        Me.colRate.Width = 106
        '
        'colConfirmed
        '
        Me.colConfirmed.FieldName = "Confirmed"
        Me.colConfirmed.Name = "colConfirmed"
        Me.colConfirmed.Width = 57
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.Width = 57
        '
        'colNumGuests
        '
        Me.colNumGuests.FieldName = "NumGuests"
        Me.colNumGuests.Name = "colNumGuests"
        Me.colNumGuests.RowIndex = 1
        Me.colNumGuests.Visible = True
        Me.colNumGuests.Width = 234
        '
        'colGuestName
        '
        Me.colGuestName.FieldName = "GuestName"
        Me.colGuestName.Name = "colGuestName"
        Me.colGuestName.RowIndex = 1
        Me.colGuestName.Visible = True
        Me.colGuestName.Width = 181
        '
        'colDescription
        '
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.RowIndex = 2
        Me.colDescription.Width = 415
        '
        'GridBand3
        '
        Me.GridBand3.Caption = "Property Requirements"
        Me.GridBand3.Columns.Add(Me.colClass)
        Me.GridBand3.Columns.Add(Me.colType)
        Me.GridBand3.Columns.Add(Me.colBedrooms)
        Me.GridBand3.Columns.Add(Me.colPoolRequired)
        Me.GridBand3.Columns.Add(Me.colCommunity)
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.VisibleIndex = 1
        Me.GridBand3.Width = 183
        '
        'colClass
        '
        Me.colClass.FieldName = "Class"
        Me.colClass.Name = "colClass"
        Me.colClass.Visible = True
        Me.colClass.Width = 110
        '
        'colType
        '
        Me.colType.FieldName = "Type"
        Me.colType.Name = "colType"
        Me.colType.Visible = True
        Me.colType.Width = 73
        '
        'colBedrooms
        '
        Me.colBedrooms.FieldName = "Bedrooms"
        Me.colBedrooms.Name = "colBedrooms"
        Me.colBedrooms.RowIndex = 1
        Me.colBedrooms.Visible = True
        Me.colBedrooms.Width = 57
        '
        'colPoolRequired
        '
        Me.colPoolRequired.FieldName = "PoolRequired"
        Me.colPoolRequired.Name = "colPoolRequired"
        Me.colPoolRequired.RowIndex = 1
        Me.colPoolRequired.Visible = True
        Me.colPoolRequired.Width = 126
        '
        'colCommunity
        '
        Me.colCommunity.FieldName = "Community"
        Me.colCommunity.Name = "colCommunity"
        Me.colCommunity.RowIndex = 2
        Me.colCommunity.Visible = True
        Me.colCommunity.Width = 183
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.hlConfBooking)
        Me.PanelControl1.Controls.Add(Me.btnRefresh)
        Me.PanelControl1.Controls.Add(Me.btnShowAvailableProperties)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 297)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(838, 47)
        Me.PanelControl1.TabIndex = 1
        '
        'hlConfBooking
        '
        Me.hlConfBooking.EditValue = "If you have a confirmed reservation to place, click here"
        Me.hlConfBooking.Location = New System.Drawing.Point(210, 14)
        Me.hlConfBooking.MenuManager = Me.RibbonControl1
        Me.hlConfBooking.Name = "hlConfBooking"
        Me.hlConfBooking.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.hlConfBooking.Properties.Appearance.Options.UseBackColor = True
        Me.hlConfBooking.Properties.Appearance.Options.UseTextOptions = True
        Me.hlConfBooking.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.hlConfBooking.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.hlConfBooking.Size = New System.Drawing.Size(271, 18)
        Me.hlConfBooking.TabIndex = 2
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonText = Nothing
        Me.RibbonControl1.AutoSizeItems = True
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.ChangeFontNameItem1, Me.ChangeFontSizeItem1, Me.ChangeFontColorItem1, Me.ChangeFontBackColorItem1, Me.ToggleFontBoldItem1, Me.ToggleFontItalicItem1, Me.ToggleFontUnderlineItem1, Me.ToggleFontDoubleUnderlineItem1, Me.ToggleFontStrikeoutItem1, Me.ToggleFontDoubleStrikeoutItem1, Me.ToggleFontSuperscriptItem1, Me.ToggleFontSubscriptItem1, Me.FontSizeIncreaseItem1, Me.FontSizeDecreaseItem1, Me.ClearFormattingItem1, Me.ShowFontFormItem1, Me.ToggleParagraphAlignmentLeftItem1, Me.ToggleParagraphAlignmentCenterItem1, Me.ToggleParagraphAlignmentRightItem1, Me.ToggleParagraphAlignmentJustifyItem1, Me.ToggleNumberingListItem1, Me.ToggleBulletedListItem1, Me.ToggleMultiLevelListItem1, Me.DecreaseIndentItem1, Me.IncreaseIndentItem1, Me.CutItem1, Me.CopyItem1, Me.PasteItem1, Me.FileNewItem1, Me.FileOpenItem1, Me.FileSaveItem1, Me.FileSaveAsItem1, Me.QuickPrintItem1, Me.PrintItem1, Me.PrintPreviewItem1, Me.UndoItem1, Me.RedoItem1, Me.FindItem1, Me.ReplaceItem1, Me.ZoomOutItem1, Me.ZoomInItem1, Me.InsertPageBreakItem1, Me.InsertBookmarkItem1, Me.InsertHyperlinkItem1, Me.InsertTableItem1, Me.EditPageHeaderItem1, Me.EditPageFooterItem1, Me.InsertPageNumberItem1, Me.InsertPageCountItem1, Me.GoToPageHeaderItem1, Me.GoToPageFooterItem1, Me.GoToPreviousHeaderFooterItem1, Me.GoToNextHeaderFooterItem1, Me.ToggleLinkToPreviousItem1, Me.ToggleDifferentFirstPageItem1, Me.ToggleDifferentOddAndEvenPagesItem1, Me.ClosePageHeaderFooterItem1, Me.InsertSymbolItem1, Me.ChangeStyleItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 62
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.HeaderFooterToolsRibbonPageCategory1})
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.HomeRibbonPage1, Me.InsertRibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemFontEdit1, Me.RepositoryItemRichEditFontSizeEdit1, Me.RepositoryItemRichEditStyleEdit1})
        Me.RibbonControl1.Size = New System.Drawing.Size(1061, 117)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'ChangeFontNameItem1
        '
        Me.ChangeFontNameItem1.Edit = Me.RepositoryItemFontEdit1
        Me.ChangeFontNameItem1.Id = 0
        Me.ChangeFontNameItem1.Name = "ChangeFontNameItem1"
        Me.ChangeFontNameItem1.Width = 100
        '
        'RepositoryItemFontEdit1
        '
        Me.RepositoryItemFontEdit1.AutoHeight = False
        Me.RepositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemFontEdit1.Name = "RepositoryItemFontEdit1"
        '
        'ChangeFontSizeItem1
        '
        Me.ChangeFontSizeItem1.Edit = Me.RepositoryItemRichEditFontSizeEdit1
        Me.ChangeFontSizeItem1.Id = 1
        Me.ChangeFontSizeItem1.Name = "ChangeFontSizeItem1"
        '
        'RepositoryItemRichEditFontSizeEdit1
        '
        Me.RepositoryItemRichEditFontSizeEdit1.AutoHeight = False
        Me.RepositoryItemRichEditFontSizeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemRichEditFontSizeEdit1.Control = Me.reEmailTemplates
        Me.RepositoryItemRichEditFontSizeEdit1.Name = "RepositoryItemRichEditFontSizeEdit1"
        '
        'reEmailTemplates
        '
        Me.reEmailTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reEmailTemplates.Location = New System.Drawing.Point(0, 117)
        Me.reEmailTemplates.MenuManager = Me.RibbonControl1
        Me.reEmailTemplates.Name = "reEmailTemplates"
        Me.reEmailTemplates.Options.DocumentSaveOptions.CurrentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
        Me.reEmailTemplates.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
        Me.reEmailTemplates.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.reEmailTemplates.Options.MailMerge.KeepLastParagraph = False
        Me.reEmailTemplates.Size = New System.Drawing.Size(1061, 425)
        Me.reEmailTemplates.TabIndex = 1
        '
        'ChangeFontColorItem1
        '
        Me.ChangeFontColorItem1.Glyph = CType(resources.GetObject("ChangeFontColorItem1.Glyph"), System.Drawing.Image)
        Me.ChangeFontColorItem1.Id = 2
        Me.ChangeFontColorItem1.LargeGlyph = CType(resources.GetObject("ChangeFontColorItem1.LargeGlyph"), System.Drawing.Image)
        Me.ChangeFontColorItem1.Name = "ChangeFontColorItem1"
        '
        'ChangeFontBackColorItem1
        '
        Me.ChangeFontBackColorItem1.Glyph = CType(resources.GetObject("ChangeFontBackColorItem1.Glyph"), System.Drawing.Image)
        Me.ChangeFontBackColorItem1.Id = 3
        Me.ChangeFontBackColorItem1.LargeGlyph = CType(resources.GetObject("ChangeFontBackColorItem1.LargeGlyph"), System.Drawing.Image)
        Me.ChangeFontBackColorItem1.Name = "ChangeFontBackColorItem1"
        '
        'ToggleFontBoldItem1
        '
        Me.ToggleFontBoldItem1.Glyph = CType(resources.GetObject("ToggleFontBoldItem1.Glyph"), System.Drawing.Image)
        Me.ToggleFontBoldItem1.Id = 4
        Me.ToggleFontBoldItem1.LargeGlyph = CType(resources.GetObject("ToggleFontBoldItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleFontBoldItem1.Name = "ToggleFontBoldItem1"
        '
        'ToggleFontItalicItem1
        '
        Me.ToggleFontItalicItem1.Glyph = CType(resources.GetObject("ToggleFontItalicItem1.Glyph"), System.Drawing.Image)
        Me.ToggleFontItalicItem1.Id = 5
        Me.ToggleFontItalicItem1.LargeGlyph = CType(resources.GetObject("ToggleFontItalicItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleFontItalicItem1.Name = "ToggleFontItalicItem1"
        '
        'ToggleFontUnderlineItem1
        '
        Me.ToggleFontUnderlineItem1.Glyph = CType(resources.GetObject("ToggleFontUnderlineItem1.Glyph"), System.Drawing.Image)
        Me.ToggleFontUnderlineItem1.Id = 6
        Me.ToggleFontUnderlineItem1.LargeGlyph = CType(resources.GetObject("ToggleFontUnderlineItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleFontUnderlineItem1.Name = "ToggleFontUnderlineItem1"
        '
        'ToggleFontDoubleUnderlineItem1
        '
        Me.ToggleFontDoubleUnderlineItem1.Glyph = CType(resources.GetObject("ToggleFontDoubleUnderlineItem1.Glyph"), System.Drawing.Image)
        Me.ToggleFontDoubleUnderlineItem1.Id = 7
        Me.ToggleFontDoubleUnderlineItem1.LargeGlyph = CType(resources.GetObject("ToggleFontDoubleUnderlineItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleFontDoubleUnderlineItem1.Name = "ToggleFontDoubleUnderlineItem1"
        '
        'ToggleFontStrikeoutItem1
        '
        Me.ToggleFontStrikeoutItem1.Glyph = CType(resources.GetObject("ToggleFontStrikeoutItem1.Glyph"), System.Drawing.Image)
        Me.ToggleFontStrikeoutItem1.Id = 8
        Me.ToggleFontStrikeoutItem1.LargeGlyph = CType(resources.GetObject("ToggleFontStrikeoutItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleFontStrikeoutItem1.Name = "ToggleFontStrikeoutItem1"
        '
        'ToggleFontDoubleStrikeoutItem1
        '
        Me.ToggleFontDoubleStrikeoutItem1.Glyph = CType(resources.GetObject("ToggleFontDoubleStrikeoutItem1.Glyph"), System.Drawing.Image)
        Me.ToggleFontDoubleStrikeoutItem1.Id = 9
        Me.ToggleFontDoubleStrikeoutItem1.LargeGlyph = CType(resources.GetObject("ToggleFontDoubleStrikeoutItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleFontDoubleStrikeoutItem1.Name = "ToggleFontDoubleStrikeoutItem1"
        '
        'ToggleFontSuperscriptItem1
        '
        Me.ToggleFontSuperscriptItem1.Glyph = CType(resources.GetObject("ToggleFontSuperscriptItem1.Glyph"), System.Drawing.Image)
        Me.ToggleFontSuperscriptItem1.Id = 10
        Me.ToggleFontSuperscriptItem1.LargeGlyph = CType(resources.GetObject("ToggleFontSuperscriptItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleFontSuperscriptItem1.Name = "ToggleFontSuperscriptItem1"
        '
        'ToggleFontSubscriptItem1
        '
        Me.ToggleFontSubscriptItem1.Glyph = CType(resources.GetObject("ToggleFontSubscriptItem1.Glyph"), System.Drawing.Image)
        Me.ToggleFontSubscriptItem1.Id = 11
        Me.ToggleFontSubscriptItem1.LargeGlyph = CType(resources.GetObject("ToggleFontSubscriptItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleFontSubscriptItem1.Name = "ToggleFontSubscriptItem1"
        '
        'FontSizeIncreaseItem1
        '
        Me.FontSizeIncreaseItem1.Glyph = CType(resources.GetObject("FontSizeIncreaseItem1.Glyph"), System.Drawing.Image)
        Me.FontSizeIncreaseItem1.Id = 12
        Me.FontSizeIncreaseItem1.LargeGlyph = CType(resources.GetObject("FontSizeIncreaseItem1.LargeGlyph"), System.Drawing.Image)
        Me.FontSizeIncreaseItem1.Name = "FontSizeIncreaseItem1"
        '
        'FontSizeDecreaseItem1
        '
        Me.FontSizeDecreaseItem1.Glyph = CType(resources.GetObject("FontSizeDecreaseItem1.Glyph"), System.Drawing.Image)
        Me.FontSizeDecreaseItem1.Id = 13
        Me.FontSizeDecreaseItem1.LargeGlyph = CType(resources.GetObject("FontSizeDecreaseItem1.LargeGlyph"), System.Drawing.Image)
        Me.FontSizeDecreaseItem1.Name = "FontSizeDecreaseItem1"
        '
        'ClearFormattingItem1
        '
        Me.ClearFormattingItem1.Glyph = CType(resources.GetObject("ClearFormattingItem1.Glyph"), System.Drawing.Image)
        Me.ClearFormattingItem1.Id = 14
        Me.ClearFormattingItem1.LargeGlyph = CType(resources.GetObject("ClearFormattingItem1.LargeGlyph"), System.Drawing.Image)
        Me.ClearFormattingItem1.Name = "ClearFormattingItem1"
        '
        'ShowFontFormItem1
        '
        Me.ShowFontFormItem1.Glyph = CType(resources.GetObject("ShowFontFormItem1.Glyph"), System.Drawing.Image)
        Me.ShowFontFormItem1.Id = 15
        Me.ShowFontFormItem1.LargeGlyph = CType(resources.GetObject("ShowFontFormItem1.LargeGlyph"), System.Drawing.Image)
        Me.ShowFontFormItem1.Name = "ShowFontFormItem1"
        '
        'ToggleParagraphAlignmentLeftItem1
        '
        Me.ToggleParagraphAlignmentLeftItem1.Glyph = CType(resources.GetObject("ToggleParagraphAlignmentLeftItem1.Glyph"), System.Drawing.Image)
        Me.ToggleParagraphAlignmentLeftItem1.Id = 16
        Me.ToggleParagraphAlignmentLeftItem1.LargeGlyph = CType(resources.GetObject("ToggleParagraphAlignmentLeftItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleParagraphAlignmentLeftItem1.Name = "ToggleParagraphAlignmentLeftItem1"
        '
        'ToggleParagraphAlignmentCenterItem1
        '
        Me.ToggleParagraphAlignmentCenterItem1.Glyph = CType(resources.GetObject("ToggleParagraphAlignmentCenterItem1.Glyph"), System.Drawing.Image)
        Me.ToggleParagraphAlignmentCenterItem1.Id = 17
        Me.ToggleParagraphAlignmentCenterItem1.LargeGlyph = CType(resources.GetObject("ToggleParagraphAlignmentCenterItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleParagraphAlignmentCenterItem1.Name = "ToggleParagraphAlignmentCenterItem1"
        '
        'ToggleParagraphAlignmentRightItem1
        '
        Me.ToggleParagraphAlignmentRightItem1.Glyph = CType(resources.GetObject("ToggleParagraphAlignmentRightItem1.Glyph"), System.Drawing.Image)
        Me.ToggleParagraphAlignmentRightItem1.Id = 18
        Me.ToggleParagraphAlignmentRightItem1.LargeGlyph = CType(resources.GetObject("ToggleParagraphAlignmentRightItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleParagraphAlignmentRightItem1.Name = "ToggleParagraphAlignmentRightItem1"
        '
        'ToggleParagraphAlignmentJustifyItem1
        '
        Me.ToggleParagraphAlignmentJustifyItem1.Glyph = CType(resources.GetObject("ToggleParagraphAlignmentJustifyItem1.Glyph"), System.Drawing.Image)
        Me.ToggleParagraphAlignmentJustifyItem1.Id = 19
        Me.ToggleParagraphAlignmentJustifyItem1.LargeGlyph = CType(resources.GetObject("ToggleParagraphAlignmentJustifyItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleParagraphAlignmentJustifyItem1.Name = "ToggleParagraphAlignmentJustifyItem1"
        '
        'ToggleNumberingListItem1
        '
        Me.ToggleNumberingListItem1.Glyph = CType(resources.GetObject("ToggleNumberingListItem1.Glyph"), System.Drawing.Image)
        Me.ToggleNumberingListItem1.Id = 20
        Me.ToggleNumberingListItem1.LargeGlyph = CType(resources.GetObject("ToggleNumberingListItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleNumberingListItem1.Name = "ToggleNumberingListItem1"
        '
        'ToggleBulletedListItem1
        '
        Me.ToggleBulletedListItem1.Glyph = CType(resources.GetObject("ToggleBulletedListItem1.Glyph"), System.Drawing.Image)
        Me.ToggleBulletedListItem1.Id = 21
        Me.ToggleBulletedListItem1.LargeGlyph = CType(resources.GetObject("ToggleBulletedListItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleBulletedListItem1.Name = "ToggleBulletedListItem1"
        '
        'ToggleMultiLevelListItem1
        '
        Me.ToggleMultiLevelListItem1.Glyph = CType(resources.GetObject("ToggleMultiLevelListItem1.Glyph"), System.Drawing.Image)
        Me.ToggleMultiLevelListItem1.Id = 22
        Me.ToggleMultiLevelListItem1.LargeGlyph = CType(resources.GetObject("ToggleMultiLevelListItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleMultiLevelListItem1.Name = "ToggleMultiLevelListItem1"
        '
        'DecreaseIndentItem1
        '
        Me.DecreaseIndentItem1.Glyph = CType(resources.GetObject("DecreaseIndentItem1.Glyph"), System.Drawing.Image)
        Me.DecreaseIndentItem1.Id = 23
        Me.DecreaseIndentItem1.LargeGlyph = CType(resources.GetObject("DecreaseIndentItem1.LargeGlyph"), System.Drawing.Image)
        Me.DecreaseIndentItem1.Name = "DecreaseIndentItem1"
        '
        'IncreaseIndentItem1
        '
        Me.IncreaseIndentItem1.Glyph = CType(resources.GetObject("IncreaseIndentItem1.Glyph"), System.Drawing.Image)
        Me.IncreaseIndentItem1.Id = 24
        Me.IncreaseIndentItem1.LargeGlyph = CType(resources.GetObject("IncreaseIndentItem1.LargeGlyph"), System.Drawing.Image)
        Me.IncreaseIndentItem1.Name = "IncreaseIndentItem1"
        '
        'CutItem1
        '
        Me.CutItem1.Glyph = CType(resources.GetObject("CutItem1.Glyph"), System.Drawing.Image)
        Me.CutItem1.Id = 27
        Me.CutItem1.LargeGlyph = CType(resources.GetObject("CutItem1.LargeGlyph"), System.Drawing.Image)
        Me.CutItem1.Name = "CutItem1"
        '
        'CopyItem1
        '
        Me.CopyItem1.Glyph = CType(resources.GetObject("CopyItem1.Glyph"), System.Drawing.Image)
        Me.CopyItem1.Id = 28
        Me.CopyItem1.LargeGlyph = CType(resources.GetObject("CopyItem1.LargeGlyph"), System.Drawing.Image)
        Me.CopyItem1.Name = "CopyItem1"
        '
        'PasteItem1
        '
        Me.PasteItem1.Glyph = CType(resources.GetObject("PasteItem1.Glyph"), System.Drawing.Image)
        Me.PasteItem1.Id = 29
        Me.PasteItem1.LargeGlyph = CType(resources.GetObject("PasteItem1.LargeGlyph"), System.Drawing.Image)
        Me.PasteItem1.Name = "PasteItem1"
        '
        'FileNewItem1
        '
        Me.FileNewItem1.Glyph = CType(resources.GetObject("FileNewItem1.Glyph"), System.Drawing.Image)
        Me.FileNewItem1.Id = 30
        Me.FileNewItem1.LargeGlyph = CType(resources.GetObject("FileNewItem1.LargeGlyph"), System.Drawing.Image)
        Me.FileNewItem1.Name = "FileNewItem1"
        '
        'FileOpenItem1
        '
        Me.FileOpenItem1.Glyph = CType(resources.GetObject("FileOpenItem1.Glyph"), System.Drawing.Image)
        Me.FileOpenItem1.Id = 31
        Me.FileOpenItem1.LargeGlyph = CType(resources.GetObject("FileOpenItem1.LargeGlyph"), System.Drawing.Image)
        Me.FileOpenItem1.Name = "FileOpenItem1"
        '
        'FileSaveItem1
        '
        Me.FileSaveItem1.Glyph = CType(resources.GetObject("FileSaveItem1.Glyph"), System.Drawing.Image)
        Me.FileSaveItem1.Id = 32
        Me.FileSaveItem1.LargeGlyph = CType(resources.GetObject("FileSaveItem1.LargeGlyph"), System.Drawing.Image)
        Me.FileSaveItem1.Name = "FileSaveItem1"
        '
        'FileSaveAsItem1
        '
        Me.FileSaveAsItem1.Glyph = CType(resources.GetObject("FileSaveAsItem1.Glyph"), System.Drawing.Image)
        Me.FileSaveAsItem1.Id = 33
        Me.FileSaveAsItem1.LargeGlyph = CType(resources.GetObject("FileSaveAsItem1.LargeGlyph"), System.Drawing.Image)
        Me.FileSaveAsItem1.Name = "FileSaveAsItem1"
        '
        'QuickPrintItem1
        '
        Me.QuickPrintItem1.Glyph = CType(resources.GetObject("QuickPrintItem1.Glyph"), System.Drawing.Image)
        Me.QuickPrintItem1.Id = 34
        Me.QuickPrintItem1.LargeGlyph = CType(resources.GetObject("QuickPrintItem1.LargeGlyph"), System.Drawing.Image)
        Me.QuickPrintItem1.Name = "QuickPrintItem1"
        '
        'PrintItem1
        '
        Me.PrintItem1.Glyph = CType(resources.GetObject("PrintItem1.Glyph"), System.Drawing.Image)
        Me.PrintItem1.Id = 35
        Me.PrintItem1.LargeGlyph = CType(resources.GetObject("PrintItem1.LargeGlyph"), System.Drawing.Image)
        Me.PrintItem1.Name = "PrintItem1"
        '
        'PrintPreviewItem1
        '
        Me.PrintPreviewItem1.Glyph = CType(resources.GetObject("PrintPreviewItem1.Glyph"), System.Drawing.Image)
        Me.PrintPreviewItem1.Id = 36
        Me.PrintPreviewItem1.LargeGlyph = CType(resources.GetObject("PrintPreviewItem1.LargeGlyph"), System.Drawing.Image)
        Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
        '
        'UndoItem1
        '
        Me.UndoItem1.Glyph = CType(resources.GetObject("UndoItem1.Glyph"), System.Drawing.Image)
        Me.UndoItem1.Id = 37
        Me.UndoItem1.LargeGlyph = CType(resources.GetObject("UndoItem1.LargeGlyph"), System.Drawing.Image)
        Me.UndoItem1.Name = "UndoItem1"
        '
        'RedoItem1
        '
        Me.RedoItem1.Glyph = CType(resources.GetObject("RedoItem1.Glyph"), System.Drawing.Image)
        Me.RedoItem1.Id = 38
        Me.RedoItem1.LargeGlyph = CType(resources.GetObject("RedoItem1.LargeGlyph"), System.Drawing.Image)
        Me.RedoItem1.Name = "RedoItem1"
        '
        'FindItem1
        '
        Me.FindItem1.Glyph = CType(resources.GetObject("FindItem1.Glyph"), System.Drawing.Image)
        Me.FindItem1.Id = 39
        Me.FindItem1.LargeGlyph = CType(resources.GetObject("FindItem1.LargeGlyph"), System.Drawing.Image)
        Me.FindItem1.Name = "FindItem1"
        '
        'ReplaceItem1
        '
        Me.ReplaceItem1.Glyph = CType(resources.GetObject("ReplaceItem1.Glyph"), System.Drawing.Image)
        Me.ReplaceItem1.Id = 40
        Me.ReplaceItem1.LargeGlyph = CType(resources.GetObject("ReplaceItem1.LargeGlyph"), System.Drawing.Image)
        Me.ReplaceItem1.Name = "ReplaceItem1"
        '
        'ZoomOutItem1
        '
        Me.ZoomOutItem1.Glyph = CType(resources.GetObject("ZoomOutItem1.Glyph"), System.Drawing.Image)
        Me.ZoomOutItem1.Id = 41
        Me.ZoomOutItem1.LargeGlyph = CType(resources.GetObject("ZoomOutItem1.LargeGlyph"), System.Drawing.Image)
        Me.ZoomOutItem1.Name = "ZoomOutItem1"
        '
        'ZoomInItem1
        '
        Me.ZoomInItem1.Glyph = CType(resources.GetObject("ZoomInItem1.Glyph"), System.Drawing.Image)
        Me.ZoomInItem1.Id = 42
        Me.ZoomInItem1.LargeGlyph = CType(resources.GetObject("ZoomInItem1.LargeGlyph"), System.Drawing.Image)
        Me.ZoomInItem1.Name = "ZoomInItem1"
        '
        'InsertPageBreakItem1
        '
        Me.InsertPageBreakItem1.Glyph = CType(resources.GetObject("InsertPageBreakItem1.Glyph"), System.Drawing.Image)
        Me.InsertPageBreakItem1.Id = 43
        Me.InsertPageBreakItem1.LargeGlyph = CType(resources.GetObject("InsertPageBreakItem1.LargeGlyph"), System.Drawing.Image)
        Me.InsertPageBreakItem1.Name = "InsertPageBreakItem1"
        '
        'InsertBookmarkItem1
        '
        Me.InsertBookmarkItem1.Glyph = CType(resources.GetObject("InsertBookmarkItem1.Glyph"), System.Drawing.Image)
        Me.InsertBookmarkItem1.Id = 44
        Me.InsertBookmarkItem1.LargeGlyph = CType(resources.GetObject("InsertBookmarkItem1.LargeGlyph"), System.Drawing.Image)
        Me.InsertBookmarkItem1.Name = "InsertBookmarkItem1"
        '
        'InsertHyperlinkItem1
        '
        Me.InsertHyperlinkItem1.Glyph = CType(resources.GetObject("InsertHyperlinkItem1.Glyph"), System.Drawing.Image)
        Me.InsertHyperlinkItem1.Id = 45
        Me.InsertHyperlinkItem1.LargeGlyph = CType(resources.GetObject("InsertHyperlinkItem1.LargeGlyph"), System.Drawing.Image)
        Me.InsertHyperlinkItem1.Name = "InsertHyperlinkItem1"
        '
        'InsertTableItem1
        '
        Me.InsertTableItem1.Glyph = CType(resources.GetObject("InsertTableItem1.Glyph"), System.Drawing.Image)
        Me.InsertTableItem1.Id = 47
        Me.InsertTableItem1.LargeGlyph = CType(resources.GetObject("InsertTableItem1.LargeGlyph"), System.Drawing.Image)
        Me.InsertTableItem1.Name = "InsertTableItem1"
        '
        'EditPageHeaderItem1
        '
        Me.EditPageHeaderItem1.Glyph = CType(resources.GetObject("EditPageHeaderItem1.Glyph"), System.Drawing.Image)
        Me.EditPageHeaderItem1.Id = 48
        Me.EditPageHeaderItem1.LargeGlyph = CType(resources.GetObject("EditPageHeaderItem1.LargeGlyph"), System.Drawing.Image)
        Me.EditPageHeaderItem1.Name = "EditPageHeaderItem1"
        '
        'EditPageFooterItem1
        '
        Me.EditPageFooterItem1.Glyph = CType(resources.GetObject("EditPageFooterItem1.Glyph"), System.Drawing.Image)
        Me.EditPageFooterItem1.Id = 49
        Me.EditPageFooterItem1.LargeGlyph = CType(resources.GetObject("EditPageFooterItem1.LargeGlyph"), System.Drawing.Image)
        Me.EditPageFooterItem1.Name = "EditPageFooterItem1"
        '
        'InsertPageNumberItem1
        '
        Me.InsertPageNumberItem1.Glyph = CType(resources.GetObject("InsertPageNumberItem1.Glyph"), System.Drawing.Image)
        Me.InsertPageNumberItem1.Id = 50
        Me.InsertPageNumberItem1.LargeGlyph = CType(resources.GetObject("InsertPageNumberItem1.LargeGlyph"), System.Drawing.Image)
        Me.InsertPageNumberItem1.Name = "InsertPageNumberItem1"
        '
        'InsertPageCountItem1
        '
        Me.InsertPageCountItem1.Glyph = CType(resources.GetObject("InsertPageCountItem1.Glyph"), System.Drawing.Image)
        Me.InsertPageCountItem1.Id = 51
        Me.InsertPageCountItem1.LargeGlyph = CType(resources.GetObject("InsertPageCountItem1.LargeGlyph"), System.Drawing.Image)
        Me.InsertPageCountItem1.Name = "InsertPageCountItem1"
        '
        'GoToPageHeaderItem1
        '
        Me.GoToPageHeaderItem1.Glyph = CType(resources.GetObject("GoToPageHeaderItem1.Glyph"), System.Drawing.Image)
        Me.GoToPageHeaderItem1.Id = 52
        Me.GoToPageHeaderItem1.LargeGlyph = CType(resources.GetObject("GoToPageHeaderItem1.LargeGlyph"), System.Drawing.Image)
        Me.GoToPageHeaderItem1.Name = "GoToPageHeaderItem1"
        '
        'GoToPageFooterItem1
        '
        Me.GoToPageFooterItem1.Glyph = CType(resources.GetObject("GoToPageFooterItem1.Glyph"), System.Drawing.Image)
        Me.GoToPageFooterItem1.Id = 53
        Me.GoToPageFooterItem1.LargeGlyph = CType(resources.GetObject("GoToPageFooterItem1.LargeGlyph"), System.Drawing.Image)
        Me.GoToPageFooterItem1.Name = "GoToPageFooterItem1"
        '
        'GoToPreviousHeaderFooterItem1
        '
        Me.GoToPreviousHeaderFooterItem1.Glyph = CType(resources.GetObject("GoToPreviousHeaderFooterItem1.Glyph"), System.Drawing.Image)
        Me.GoToPreviousHeaderFooterItem1.Id = 54
        Me.GoToPreviousHeaderFooterItem1.LargeGlyph = CType(resources.GetObject("GoToPreviousHeaderFooterItem1.LargeGlyph"), System.Drawing.Image)
        Me.GoToPreviousHeaderFooterItem1.Name = "GoToPreviousHeaderFooterItem1"
        '
        'GoToNextHeaderFooterItem1
        '
        Me.GoToNextHeaderFooterItem1.Glyph = CType(resources.GetObject("GoToNextHeaderFooterItem1.Glyph"), System.Drawing.Image)
        Me.GoToNextHeaderFooterItem1.Id = 55
        Me.GoToNextHeaderFooterItem1.LargeGlyph = CType(resources.GetObject("GoToNextHeaderFooterItem1.LargeGlyph"), System.Drawing.Image)
        Me.GoToNextHeaderFooterItem1.Name = "GoToNextHeaderFooterItem1"
        '
        'ToggleLinkToPreviousItem1
        '
        Me.ToggleLinkToPreviousItem1.Glyph = CType(resources.GetObject("ToggleLinkToPreviousItem1.Glyph"), System.Drawing.Image)
        Me.ToggleLinkToPreviousItem1.Id = 56
        Me.ToggleLinkToPreviousItem1.LargeGlyph = CType(resources.GetObject("ToggleLinkToPreviousItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleLinkToPreviousItem1.Name = "ToggleLinkToPreviousItem1"
        '
        'ToggleDifferentFirstPageItem1
        '
        Me.ToggleDifferentFirstPageItem1.Glyph = CType(resources.GetObject("ToggleDifferentFirstPageItem1.Glyph"), System.Drawing.Image)
        Me.ToggleDifferentFirstPageItem1.Id = 57
        Me.ToggleDifferentFirstPageItem1.LargeGlyph = CType(resources.GetObject("ToggleDifferentFirstPageItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleDifferentFirstPageItem1.Name = "ToggleDifferentFirstPageItem1"
        '
        'ToggleDifferentOddAndEvenPagesItem1
        '
        Me.ToggleDifferentOddAndEvenPagesItem1.Glyph = CType(resources.GetObject("ToggleDifferentOddAndEvenPagesItem1.Glyph"), System.Drawing.Image)
        Me.ToggleDifferentOddAndEvenPagesItem1.Id = 58
        Me.ToggleDifferentOddAndEvenPagesItem1.LargeGlyph = CType(resources.GetObject("ToggleDifferentOddAndEvenPagesItem1.LargeGlyph"), System.Drawing.Image)
        Me.ToggleDifferentOddAndEvenPagesItem1.Name = "ToggleDifferentOddAndEvenPagesItem1"
        '
        'ClosePageHeaderFooterItem1
        '
        Me.ClosePageHeaderFooterItem1.Glyph = CType(resources.GetObject("ClosePageHeaderFooterItem1.Glyph"), System.Drawing.Image)
        Me.ClosePageHeaderFooterItem1.Id = 59
        Me.ClosePageHeaderFooterItem1.LargeGlyph = CType(resources.GetObject("ClosePageHeaderFooterItem1.LargeGlyph"), System.Drawing.Image)
        Me.ClosePageHeaderFooterItem1.Name = "ClosePageHeaderFooterItem1"
        '
        'InsertSymbolItem1
        '
        Me.InsertSymbolItem1.Glyph = CType(resources.GetObject("InsertSymbolItem1.Glyph"), System.Drawing.Image)
        Me.InsertSymbolItem1.Id = 60
        Me.InsertSymbolItem1.LargeGlyph = CType(resources.GetObject("InsertSymbolItem1.LargeGlyph"), System.Drawing.Image)
        Me.InsertSymbolItem1.Name = "InsertSymbolItem1"
        '
        'ChangeStyleItem1
        '
        Me.ChangeStyleItem1.Edit = Me.RepositoryItemRichEditStyleEdit1
        Me.ChangeStyleItem1.Id = 61
        Me.ChangeStyleItem1.Name = "ChangeStyleItem1"
        '
        'RepositoryItemRichEditStyleEdit1
        '
        Me.RepositoryItemRichEditStyleEdit1.AutoHeight = False
        Me.RepositoryItemRichEditStyleEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemRichEditStyleEdit1.Control = Me.reEmailTemplates
        Me.RepositoryItemRichEditStyleEdit1.Name = "RepositoryItemRichEditStyleEdit1"
        '
        'HeaderFooterToolsRibbonPageCategory1
        '
        Me.HeaderFooterToolsRibbonPageCategory1.Control = Nothing
        Me.HeaderFooterToolsRibbonPageCategory1.Name = "HeaderFooterToolsRibbonPageCategory1"
        '
        'HomeRibbonPage1
        '
        Me.HomeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FontRibbonPageGroup1, Me.ClipboardRibbonPageGroup1, Me.EditingRibbonPageGroup1, Me.StylesRibbonPageGroup1})
        Me.HomeRibbonPage1.Name = "HomeRibbonPage1"
        '
        'FontRibbonPageGroup1
        '
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ChangeFontNameItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ChangeFontSizeItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontBoldItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontItalicItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ToggleFontUnderlineItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.FontSizeIncreaseItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.FontSizeDecreaseItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ClearFormattingItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ShowFontFormItem1)
        Me.FontRibbonPageGroup1.Name = "FontRibbonPageGroup1"
        '
        'ClipboardRibbonPageGroup1
        '
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.CutItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.CopyItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.PasteItem1)
        Me.ClipboardRibbonPageGroup1.Name = "ClipboardRibbonPageGroup1"
        '
        'EditingRibbonPageGroup1
        '
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.FindItem1)
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.ReplaceItem1)
    End Sub

End Class
