Partial Public Class panelCRS
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'lblPropertyName
        '
        Me.lblPropertyName.Location = New System.Drawing.Point(88, 13)
        Me.lblPropertyName.Name = "lblPropertyName"
        Me.lblPropertyName.Size = New System.Drawing.Size(79, 13)
        Me.lblPropertyName.TabIndex = 31
        Me.lblPropertyName.Text = "lblPropertyName"
        '
        'ckPropertySpa
        '
        Me.ckPropertySpa.Location = New System.Drawing.Point(117, 144)
        Me.ckPropertySpa.MenuManager = Me.RibbonControl1
        Me.ckPropertySpa.Name = "ckPropertySpa"
        Me.ckPropertySpa.Properties.Caption = "Spa"
        Me.ckPropertySpa.Size = New System.Drawing.Size(67, 19)
        Me.ckPropertySpa.TabIndex = 51
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(211, 117)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl27.TabIndex = 32
        Me.LabelControl27.Text = "Address"
        '
        'ckPropertyPool
        '
        Me.ckPropertyPool.Location = New System.Drawing.Point(17, 144)
        Me.ckPropertyPool.MenuManager = Me.RibbonControl1
        Me.ckPropertyPool.Name = "ckPropertyPool"
        Me.ckPropertyPool.Properties.Caption = "Pool"
        Me.ckPropertyPool.Size = New System.Drawing.Size(68, 19)
        Me.ckPropertyPool.TabIndex = 50
        '
        'lblPropertyAddress
        '
        Me.lblPropertyAddress.AllowHtmlString = True
        Me.lblPropertyAddress.Location = New System.Drawing.Point(266, 117)
        Me.lblPropertyAddress.Name = "lblPropertyAddress"
        Me.lblPropertyAddress.Size = New System.Drawing.Size(91, 13)
        Me.lblPropertyAddress.TabIndex = 33
        Me.lblPropertyAddress.Text = "lblPropertyAddress"
        '
        'lblPropertyClass
        '
        Me.lblPropertyClass.Location = New System.Drawing.Point(88, 117)
        Me.lblPropertyClass.Name = "lblPropertyClass"
        Me.lblPropertyClass.Size = New System.Drawing.Size(77, 13)
        Me.lblPropertyClass.TabIndex = 49
        Me.lblPropertyClass.Text = "lblPropertyClass"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(211, 13)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl28.TabIndex = 34
        Me.LabelControl28.Text = "Phone"
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(19, 117)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl38.TabIndex = 48
        Me.LabelControl38.Text = "Class"
        '
        'lblPropertyPhone
        '
        Me.lblPropertyPhone.Location = New System.Drawing.Point(266, 13)
        Me.lblPropertyPhone.Name = "lblPropertyPhone"
        Me.lblPropertyPhone.Size = New System.Drawing.Size(82, 13)
        Me.lblPropertyPhone.TabIndex = 35
        Me.lblPropertyPhone.Text = "lblPropertyPhone"
        '
        'lblPropertyCommunity
        '
        Me.lblPropertyCommunity.Location = New System.Drawing.Point(88, 91)
        Me.lblPropertyCommunity.Name = "lblPropertyCommunity"
        Me.lblPropertyCommunity.Size = New System.Drawing.Size(105, 13)
        Me.lblPropertyCommunity.TabIndex = 47
        Me.lblPropertyCommunity.Text = "lblPropertyCommunity"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(211, 91)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl29.TabIndex = 36
        Me.LabelControl29.Text = "GC"
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(19, 91)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl36.TabIndex = 46
        Me.LabelControl36.Text = "Community"
        '
        'lblPropertyGC
        '
        Me.lblPropertyGC.Location = New System.Drawing.Point(266, 91)
        Me.lblPropertyGC.Name = "lblPropertyGC"
        Me.lblPropertyGC.Size = New System.Drawing.Size(66, 13)
        Me.lblPropertyGC.TabIndex = 37
        Me.lblPropertyGC.Text = "lblPropertyGC"
        '
        'lblPropertyBaths
        '
        Me.lblPropertyBaths.Location = New System.Drawing.Point(88, 65)
        Me.lblPropertyBaths.Name = "lblPropertyBaths"
        Me.lblPropertyBaths.Size = New System.Drawing.Size(79, 13)
        Me.lblPropertyBaths.TabIndex = 45
        Me.lblPropertyBaths.Text = "lblPropertyBaths"
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(211, 65)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl31.TabIndex = 38
        Me.LabelControl31.Text = "AC"
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(19, 65)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl34.TabIndex = 44
        Me.LabelControl34.Text = "Baths"
        '
        'lblPropertyAC
        '
        Me.lblPropertyAC.Location = New System.Drawing.Point(266, 65)
        Me.lblPropertyAC.Name = "lblPropertyAC"
        Me.lblPropertyAC.Size = New System.Drawing.Size(66, 13)
        Me.lblPropertyAC.TabIndex = 39
        Me.lblPropertyAC.Text = "lblPropertyAC"
        '
        'lblPropertyBeds
        '
        Me.lblPropertyBeds.Location = New System.Drawing.Point(88, 39)
        Me.lblPropertyBeds.Name = "lblPropertyBeds"
        Me.lblPropertyBeds.Size = New System.Drawing.Size(75, 13)
        Me.lblPropertyBeds.TabIndex = 43
        Me.lblPropertyBeds.Text = "lblPropertyBeds"
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(211, 39)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl33.TabIndex = 40
        Me.LabelControl33.Text = "LBC"
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(19, 39)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl30.TabIndex = 42
        Me.LabelControl30.Text = "Beds"
        '
        'lblPropertyLBC
        '
        Me.lblPropertyLBC.Location = New System.Drawing.Point(266, 39)
        Me.lblPropertyLBC.Name = "lblPropertyLBC"
        Me.lblPropertyLBC.Size = New System.Drawing.Size(70, 13)
        Me.lblPropertyLBC.TabIndex = 41
        Me.lblPropertyLBC.Text = "lblPropertyLBC"
        '
        'tbMCDetails
        '
        Me.tbMCDetails.Controls.Add(Me.lblMCEmail)
        Me.tbMCDetails.Controls.Add(Me.LabelControl25)
        Me.tbMCDetails.Controls.Add(Me.LabelControl20)
        Me.tbMCDetails.Controls.Add(Me.lblMCTelephone)
        Me.tbMCDetails.Controls.Add(Me.lblMCCompany)
        Me.tbMCDetails.Controls.Add(Me.LabelControl23)
        Me.tbMCDetails.Controls.Add(Me.LabelControl22)
        Me.tbMCDetails.Controls.Add(Me.lblMCContact)
        Me.tbMCDetails.Name = "tbMCDetails"
        Me.tbMCDetails.Size = New System.Drawing.Size(402, 283)
        Me.tbMCDetails.Text = "MCDetails"
        '
        'lblMCEmail
        '
        Me.lblMCEmail.Location = New System.Drawing.Point(110, 83)
        Me.lblMCEmail.Name = "lblMCEmail"
        Me.lblMCEmail.Size = New System.Drawing.Size(49, 13)
        Me.lblMCEmail.TabIndex = 7
        Me.lblMCEmail.Text = "lblMCEmail"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(44, 83)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl25.TabIndex = 6
        Me.LabelControl25.Text = "Email"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(44, 23)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl20.TabIndex = 0
        Me.LabelControl20.Text = "Company"
        '
        'lblMCTelephone
        '
        Me.lblMCTelephone.Location = New System.Drawing.Point(110, 63)
        Me.lblMCTelephone.Name = "lblMCTelephone"
        Me.lblMCTelephone.Size = New System.Drawing.Size(75, 13)
        Me.lblMCTelephone.TabIndex = 5
        Me.lblMCTelephone.Text = "lblMCTelephone"
        '
        'lblMCCompany
        '
        Me.lblMCCompany.Location = New System.Drawing.Point(110, 23)
        Me.lblMCCompany.Name = "lblMCCompany"
        Me.lblMCCompany.Size = New System.Drawing.Size(70, 13)
        Me.lblMCCompany.TabIndex = 1
        Me.lblMCCompany.Text = "lblMCCompany"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(44, 63)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl23.TabIndex = 4
        Me.LabelControl23.Text = "Telephone"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(44, 43)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl22.TabIndex = 2
        Me.LabelControl22.Text = "Contact"
        '
        'lblMCContact
        '
        Me.lblMCContact.Location = New System.Drawing.Point(110, 43)
        Me.lblMCContact.Name = "lblMCContact"
        Me.lblMCContact.Size = New System.Drawing.Size(63, 13)
        Me.lblMCContact.TabIndex = 3
        Me.lblMCContact.Text = "lblMCContact"
        '
        'tbImage
        '
        Me.tbImage.Controls.Add(Me.imgImage)
        Me.tbImage.Name = "tbImage"
        Me.tbImage.Size = New System.Drawing.Size(402, 283)
        Me.tbImage.Text = "Image"
        '
        'imgImage
        '
        Me.imgImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgImage.Location = New System.Drawing.Point(0, 0)
        Me.imgImage.Name = "imgImage"
        Me.imgImage.Size = New System.Drawing.Size(402, 283)
        Me.imgImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgImage.TabIndex = 55
        Me.imgImage.TabStop = False
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnPrintProperty)
        Me.PanelControl3.Controls.Add(Me.btnClosePropertyDetails)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(21, 309)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(408, 35)
        Me.PanelControl3.TabIndex = 1
        '
        'btnPrintProperty
        '
        Me.btnPrintProperty.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPrintProperty.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintProperty.Location = New System.Drawing.Point(0, 0)
        Me.btnPrintProperty.Name = "btnPrintProperty"
        Me.btnPrintProperty.Size = New System.Drawing.Size(64, 35)
        Me.btnPrintProperty.TabIndex = 1
        Me.btnPrintProperty.Text = "Print"
        '
        'btnClosePropertyDetails
        '
        Me.btnClosePropertyDetails.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClosePropertyDetails.Image = My.Resources.Resources.navCancel16
        Me.btnClosePropertyDetails.Location = New System.Drawing.Point(344, 0)
        Me.btnClosePropertyDetails.Name = "btnClosePropertyDetails"
        Me.btnClosePropertyDetails.Size = New System.Drawing.Size(64, 35)
        Me.btnClosePropertyDetails.TabIndex = 0
        Me.btnClosePropertyDetails.Text = "Close"
        '
        'grpAddCylavioBooking
        '
        Me.grpAddCylavioBooking.Controls.Add(Me.btnAdd5PC)
        Me.grpAddCylavioBooking.Controls.Add(Me.btnCalcRateToMC)
        Me.grpAddCylavioBooking.Controls.Add(Me.gleNewSupplier)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl16)
        Me.grpAddCylavioBooking.Controls.Add(Me.txtCRSProfit)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl19)
        Me.grpAddCylavioBooking.Controls.Add(Me.gleNewMCVisibility)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl18)
        Me.grpAddCylavioBooking.Controls.Add(Me.txtCRS_Rate)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl17)
        Me.grpAddCylavioBooking.Controls.Add(Me.txtNights)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl13)
        Me.grpAddCylavioBooking.Controls.Add(Me.btnCancel)
        Me.grpAddCylavioBooking.Controls.Add(Me.btnAddNewBooking)
        Me.grpAddCylavioBooking.Controls.Add(Me.txtComments)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl12)
        Me.grpAddCylavioBooking.Controls.Add(Me.txtRate)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl11)
        Me.grpAddCylavioBooking.Controls.Add(Me.gleNewPropertyClass)
        Me.grpAddCylavioBooking.Controls.Add(Me.gleNewCommunity)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl10)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl9)
        Me.grpAddCylavioBooking.Controls.Add(Me.txtBedrooms)
        Me.grpAddCylavioBooking.Controls.Add(Me.cmbPropertyType)
        Me.grpAddCylavioBooking.Controls.Add(Me.ckGamesRoom)
        Me.grpAddCylavioBooking.Controls.Add(Me.ckGasFree)
        Me.grpAddCylavioBooking.Controls.Add(Me.ckSpa)
        Me.grpAddCylavioBooking.Controls.Add(Me.ckPool)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl8)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl7)
        Me.grpAddCylavioBooking.Controls.Add(Me.txtNumGuests)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl6)
        Me.grpAddCylavioBooking.Controls.Add(Me.dteDepartureDate)
        Me.grpAddCylavioBooking.Controls.Add(Me.dteArrivalDate)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl5)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl4)
        Me.grpAddCylavioBooking.Controls.Add(Me.txtGuestName)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl3)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl2)
        Me.grpAddCylavioBooking.Controls.Add(Me.txtSupplierRef)
        Me.grpAddCylavioBooking.Controls.Add(Me.LabelControl1)
        Me.grpAddCylavioBooking.Controls.Add(Me.txtTourOp)
        Me.grpAddCylavioBooking.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpAddCylavioBooking.Location = New System.Drawing.Point(0, 346)
        Me.grpAddCylavioBooking.Name = "grpAddCylavioBooking"
        Me.grpAddCylavioBooking.Size = New System.Drawing.Size(1060, 163)
        Me.grpAddCylavioBooking.TabIndex = 0
        Me.grpAddCylavioBooking.Text = "Create New Booking"
        Me.grpAddCylavioBooking.Visible = False
        '
        'btnAdd5PC
        '
        Me.btnAdd5PC.Location = New System.Drawing.Point(971, 63)
        Me.btnAdd5PC.Name = "btnAdd5PC"
        Me.btnAdd5PC.Size = New System.Drawing.Size(48, 20)
        Me.btnAdd5PC.TabIndex = 49
        Me.btnAdd5PC.Text = "^ 5%"
        Me.btnAdd5PC.ToolTip = "Calc 5% of 'CRS Rate' and enter in to 'Rate to MC'"
        '
        'btnCalcRateToMC
        '
        Me.btnCalcRateToMC.Location = New System.Drawing.Point(971, 43)
        Me.btnCalcRateToMC.Name = "btnCalcRateToMC"
        Me.btnCalcRateToMC.Size = New System.Drawing.Size(48, 19)
        Me.btnCalcRateToMC.TabIndex = 48
        Me.btnCalcRateToMC.Text = "^ 10%"
        Me.btnCalcRateToMC.ToolTip = "Calc 10% of 'CRS Rate' and enter in to 'Rate to MC'"
        '
        'gleNewSupplier
        '
        Me.gleNewSupplier.EditValue = 0
        Me.gleNewSupplier.Location = New System.Drawing.Point(612, 105)
        Me.gleNewSupplier.MenuManager = Me.RibbonControl1
        Me.gleNewSupplier.Name = "gleNewSupplier"
        Me.gleNewSupplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleNewSupplier.Properties.DisplayMember = "FileAs"
        Me.gleNewSupplier.Properties.PopupFormSize = New System.Drawing.Size(0, 100)
        Me.gleNewSupplier.Properties.ValueMember = "ID"
        Me.gleNewSupplier.Properties.View = Me.GridView1
        Me.gleNewSupplier.Size = New System.Drawing.Size(128, 20)
        Me.gleNewSupplier.TabIndex = 47
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn32})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn32, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn32
        '
        Me.GridColumn32.FieldName = "FileAs"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 0
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(535, 105)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl16.TabIndex = 46
        Me.LabelControl16.Text = "Supplier"
        '
        'txtCRSProfit
        '
        Me.txtCRSProfit.EditValue = 0
        Me.txtCRSProfit.Location = New System.Drawing.Point(836, 79)
        Me.txtCRSProfit.Name = "txtCRSProfit"
        Me.txtCRSProfit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCRSProfit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCRSProfit.Properties.DisplayFormat.FormatString = "n2"
        Me.txtCRSProfit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCRSProfit.Properties.EditFormat.FormatString = "n2"
        Me.txtCRSProfit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCRSProfit.Properties.Mask.EditMask = "f2"
        Me.txtCRSProfit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCRSProfit.Properties.ReadOnly = True
        Me.txtCRSProfit.Size = New System.Drawing.Size(128, 20)
        Me.txtCRSProfit.TabIndex = 44
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(759, 80)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl19.TabIndex = 45
        Me.LabelControl19.Text = "CRS Profit"
        '
        'gleNewMCVisibility
        '
        Me.gleNewMCVisibility.EditValue = 0
        Me.gleNewMCVisibility.Location = New System.Drawing.Point(612, 79)
        Me.gleNewMCVisibility.MenuManager = Me.RibbonControl1
        Me.gleNewMCVisibility.Name = "gleNewMCVisibility"
        Me.gleNewMCVisibility.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleNewMCVisibility.Properties.DisplayMember = "MCName"
        Me.gleNewMCVisibility.Properties.ValueMember = "ID"
        Me.gleNewMCVisibility.Properties.View = Me.GridView5
        Me.gleNewMCVisibility.Size = New System.Drawing.Size(128, 20)
        Me.gleNewMCVisibility.TabIndex = 43
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn31})
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowColumnHeaders = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn31, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn31
        '
        Me.GridColumn31.FieldName = "MCName"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 0
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(535, 81)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl18.TabIndex = 42
        Me.LabelControl18.Text = "Visibility"
        '
        'txtCRS_Rate
        '
        Me.txtCRS_Rate.EditValue = 0
        Me.txtCRS_Rate.Location = New System.Drawing.Point(836, 52)
        Me.txtCRS_Rate.Name = "txtCRS_Rate"
        Me.txtCRS_Rate.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCRS_Rate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCRS_Rate.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtCRS_Rate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCRS_Rate.Properties.EditFormat.FormatString = "n2"
        Me.txtCRS_Rate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCRS_Rate.Properties.Mask.EditMask = "f2"
        Me.txtCRS_Rate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCRS_Rate.Size = New System.Drawing.Size(128, 20)
        Me.txtCRS_Rate.TabIndex = 40
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(759, 53)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl17.TabIndex = 41
        Me.LabelControl17.Text = "CRS Rate"
        '
        'txtNights
        '
        Me.txtNights.Location = New System.Drawing.Point(105, 131)
        Me.txtNights.Name = "txtNights"
        Me.txtNights.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNights.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNights.Properties.MaxLength = 30
        Me.txtNights.Properties.ReadOnly = True
        Me.txtNights.Size = New System.Drawing.Size(95, 20)
        Me.txtNights.TabIndex = 39
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(8, 134)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl13.TabIndex = 38
        Me.LabelControl13.Text = "Nights"
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.navCancel16
        Me.btnCancel.Location = New System.Drawing.Point(790, 122)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 30)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "Cancel"
        '
        'btnAddNewBooking
        '
        Me.btnAddNewBooking.Image = My.Resources.Resources.navAddBooking16
        Me.btnAddNewBooking.Location = New System.Drawing.Point(876, 122)
        Me.btnAddNewBooking.Name = "btnAddNewBooking"
        Me.btnAddNewBooking.Size = New System.Drawing.Size(88, 30)
        Me.btnAddNewBooking.TabIndex = 17
        Me.btnAddNewBooking.Text = "Add Booking"
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(297, 131)
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtComments.Size = New System.Drawing.Size(128, 20)
        Me.txtComments.TabIndex = 8
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(220, 134)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl12.TabIndex = 36
        Me.LabelControl12.Text = "Comments"
        '
        'txtRate
        '
        Me.txtRate.EditValue = 0
        Me.txtRate.Location = New System.Drawing.Point(836, 26)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRate.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRate.Properties.EditFormat.FormatString = "n2"
        Me.txtRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRate.Properties.Mask.EditMask = "f2"
        Me.txtRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtRate.Size = New System.Drawing.Size(128, 20)
        Me.txtRate.TabIndex = 15
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(759, 27)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl11.TabIndex = 34
        Me.LabelControl11.Text = "Rate to MC"
        '
        'gleNewPropertyClass
        '
        Me.gleNewPropertyClass.EditValue = "1"
        Me.gleNewPropertyClass.Location = New System.Drawing.Point(612, 52)
        Me.gleNewPropertyClass.Name = "gleNewPropertyClass"
        Me.gleNewPropertyClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleNewPropertyClass.Properties.DisplayMember = "Class"
        Me.gleNewPropertyClass.Properties.ValueMember = "ID"
        Me.gleNewPropertyClass.Properties.View = Me.GridView4
        Me.gleNewPropertyClass.Size = New System.Drawing.Size(128, 20)
        Me.gleNewPropertyClass.TabIndex = 14
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn24})
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView4.OptionsView.ShowColumnHeaders = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "GridColumn24"
        Me.GridColumn24.FieldName = "Class"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 0
        '
        'gleNewCommunity
        '
        Me.gleNewCommunity.EditValue = "1"
        Me.gleNewCommunity.Location = New System.Drawing.Point(612, 26)
        Me.gleNewCommunity.Name = "gleNewCommunity"
        Me.gleNewCommunity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleNewCommunity.Properties.DisplayMember = "Community"
        Me.gleNewCommunity.Properties.ValueMember = "ID"
        Me.gleNewCommunity.Properties.View = Me.GridLookUpEdit1View
        Me.gleNewCommunity.Size = New System.Drawing.Size(128, 20)
        Me.gleNewCommunity.TabIndex = 13
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn23})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Community"
        Me.GridColumn23.FieldName = "Community"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(535, 55)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl10.TabIndex = 30
        Me.LabelControl10.Text = "Property Class"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(535, 28)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl9.TabIndex = 28
        Me.LabelControl9.Text = "Community"
        '
        'txtBedrooms
        '
        Me.txtBedrooms.EditValue = "3"
        Me.txtBedrooms.Location = New System.Drawing.Point(297, 79)
        Me.txtBedrooms.Name = "txtBedrooms"
        Me.txtBedrooms.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBedrooms.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBedrooms.Properties.Mask.EditMask = "n0"
        Me.txtBedrooms.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBedrooms.Properties.MaxLength = 30
        Me.txtBedrooms.Size = New System.Drawing.Size(128, 20)
        Me.txtBedrooms.TabIndex = 6
        '
        'cmbPropertyType
        '
        Me.cmbPropertyType.EditValue = "House"
        Me.cmbPropertyType.Location = New System.Drawing.Point(297, 105)
        Me.cmbPropertyType.Name = "cmbPropertyType"
        Me.cmbPropertyType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPropertyType.Properties.Items.AddRange(New Object() {"Condo", "House", "Town House"})
        Me.cmbPropertyType.Properties.MaxLength = 20
        Me.cmbPropertyType.Size = New System.Drawing.Size(128, 20)
        Me.cmbPropertyType.TabIndex = 7
        '
        'ckGamesRoom
        '
        Me.ckGamesRoom.EditValue = 0
        Me.ckGamesRoom.Location = New System.Drawing.Point(451, 79)
        Me.ckGamesRoom.Name = "ckGamesRoom"
        Me.ckGamesRoom.Properties.Caption = "Games"
        Me.ckGamesRoom.Properties.ValueChecked = -1
        Me.ckGamesRoom.Properties.ValueUnchecked = 0
        Me.ckGamesRoom.Size = New System.Drawing.Size(58, 19)
        Me.ckGamesRoom.TabIndex = 11
        '
        'ckGasFree
        '
        Me.ckGasFree.EditValue = 0
        Me.ckGasFree.Location = New System.Drawing.Point(451, 103)
        Me.ckGasFree.Name = "ckGasFree"
        Me.ckGasFree.Properties.Caption = "Gas Free"
        Me.ckGasFree.Properties.ValueChecked = -1
        Me.ckGasFree.Properties.ValueUnchecked = 0
        Me.ckGasFree.Size = New System.Drawing.Size(78, 19)
        Me.ckGasFree.TabIndex = 12
        '
        'ckSpa
        '
        Me.ckSpa.EditValue = 0
        Me.ckSpa.Location = New System.Drawing.Point(451, 51)
        Me.ckSpa.Name = "ckSpa"
        Me.ckSpa.Properties.Caption = "Spa"
        Me.ckSpa.Properties.ValueChecked = -1
        Me.ckSpa.Properties.ValueUnchecked = 0
        Me.ckSpa.Size = New System.Drawing.Size(58, 19)
        Me.ckSpa.TabIndex = 10
        '
        'ckPool
        '
        Me.ckPool.EditValue = -1
        Me.ckPool.Location = New System.Drawing.Point(451, 26)
        Me.ckPool.Name = "ckPool"
        Me.ckPool.Properties.Caption = "Pool"
        Me.ckPool.Properties.ValueChecked = -1
        Me.ckPool.Properties.ValueUnchecked = 0
        Me.ckPool.Size = New System.Drawing.Size(58, 19)
        Me.ckPool.TabIndex = 9
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(220, 106)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl8.TabIndex = 19
        Me.LabelControl8.Text = "Type"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(220, 80)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl7.TabIndex = 17
        Me.LabelControl7.Text = "Bedrooms"
        '
        'txtNumGuests
        '
        Me.txtNumGuests.Location = New System.Drawing.Point(297, 51)
        Me.txtNumGuests.Name = "txtNumGuests"
        Me.txtNumGuests.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumGuests.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNumGuests.Properties.Mask.EditMask = "n0"
        Me.txtNumGuests.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNumGuests.Properties.MaxLength = 30
        Me.txtNumGuests.Size = New System.Drawing.Size(128, 20)
        Me.txtNumGuests.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(220, 54)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl6.TabIndex = 15
        Me.LabelControl6.Text = "Num of Guests"
    End Sub

End Class
