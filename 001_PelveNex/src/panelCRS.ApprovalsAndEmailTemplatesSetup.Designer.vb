Partial Class panelCRS
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem65 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem69 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem70 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem71 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem68 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LabelControl6.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl6.TabIndex = 15
        Me.LabelControl6.Text = "Num Guests"
        Me.dteDepartureDate.EditValue = Nothing
        Me.dteDepartureDate.Location = New System.Drawing.Point(105, 105)
        Me.dteDepartureDate.Name = "dteDepartureDate"
        Me.dteDepartureDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDepartureDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDepartureDate.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteDepartureDate.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.dteDepartureDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteDepartureDate.Size = New System.Drawing.Size(95, 20)
        Me.dteDepartureDate.TabIndex = 3
        Me.dteArrivalDate.EditValue = Nothing
        Me.dteArrivalDate.Location = New System.Drawing.Point(105, 79)
        Me.dteArrivalDate.Name = "dteArrivalDate"
        Me.dteArrivalDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteArrivalDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteArrivalDate.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteArrivalDate.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.dteArrivalDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteArrivalDate.Size = New System.Drawing.Size(95, 20)
        Me.dteArrivalDate.TabIndex = 2
        Me.LabelControl5.Location = New System.Drawing.Point(8, 106)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl5.TabIndex = 12
        Me.LabelControl5.Text = "Departure Date"
        Me.LabelControl4.Location = New System.Drawing.Point(8, 80)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "Arrival Date"
        Me.txtGuestName.Location = New System.Drawing.Point(297, 24)
        Me.txtGuestName.Name = "txtGuestName"
        Me.txtGuestName.Properties.MaxLength = 30
        Me.txtGuestName.Size = New System.Drawing.Size(128, 20)
        Me.txtGuestName.TabIndex = 4
        Me.LabelControl3.Location = New System.Drawing.Point(220, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Guest Name"
        Me.LabelControl2.Location = New System.Drawing.Point(8, 54)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "Tour Op"
        Me.txtSupplierRef.Location = New System.Drawing.Point(105, 25)
        Me.txtSupplierRef.Name = "txtSupplierRef"
        Me.txtSupplierRef.Properties.MaxLength = 15
        Me.txtSupplierRef.Size = New System.Drawing.Size(95, 20)
        Me.txtSupplierRef.TabIndex = 0
        Me.LabelControl1.Location = New System.Drawing.Point(8, 28)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Supplier Ref"
        Me.txtTourOp.Location = New System.Drawing.Point(105, 51)
        Me.txtTourOp.Name = "txtTourOp"
        Me.txtTourOp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTourOp.Properties.MaxLength = 20
        Me.txtTourOp.Size = New System.Drawing.Size(95, 20)
        Me.txtTourOp.TabIndex = 1
        Me.txtTourOp.TabStop = False
        Me.pnlTools.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTools.Controls.Add(Me.btnViewPropertyDetails)
        Me.pnlTools.Controls.Add(Me.GroupControl3)
        Me.pnlTools.Controls.Add(Me.grpFilter)
        Me.pnlTools.Controls.Add(Me.GroupControl2)
        Me.pnlTools.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTools.Location = New System.Drawing.Point(0, 509)
        Me.pnlTools.Name = "pnlTools"
        Me.pnlTools.Size = New System.Drawing.Size(1060, 99)
        Me.pnlTools.TabIndex = 0
        Me.btnViewPropertyDetails.Location = New System.Drawing.Point(710, 41)
        Me.btnViewPropertyDetails.Name = "btnViewPropertyDetails"
        Me.btnViewPropertyDetails.Size = New System.Drawing.Size(126, 26)
        Me.btnViewPropertyDetails.TabIndex = 5
        Me.btnViewPropertyDetails.Text = "View Property Details"
        Me.GroupControl3.Controls.Add(Me.btnEmailTOToConfirm)
        Me.GroupControl3.Controls.Add(Me.btnDropDownRejectBooking)
        Me.GroupControl3.Controls.Add(Me.btnConfirmBooking)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl3.Location = New System.Drawing.Point(504, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(195, 99)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Booking Approvals / Rejections"
        Me.btnEmailTOToConfirm.Enabled = False
        Me.btnEmailTOToConfirm.Image = Global.PelveNex.My.Resources.Resources.navMcContact16
        Me.btnEmailTOToConfirm.Location = New System.Drawing.Point(6, 30)
        Me.btnEmailTOToConfirm.Name = "btnEmailTOToConfirm"
        Me.btnEmailTOToConfirm.Size = New System.Drawing.Size(104, 28)
        ToolTipTitleItem31.Text = "Email T.O. to Confirm"
        ToolTipItem65.LeftIndent = 6
        ToolTipItem65.Text = "Once an MC has requested a booking, this will email the Tour Op and ask them to c" & _
    "onfirm acceptance before you can then confirm it with the MC."
        SuperToolTip1.Items.Add(ToolTipTitleItem31)
        SuperToolTip1.Items.Add(ToolTipItem65)
        Me.btnEmailTOToConfirm.SuperTip = SuperToolTip1
        Me.btnEmailTOToConfirm.TabIndex = 45
        Me.btnEmailTOToConfirm.Text = "Get T.O. Conf"
        Me.btnDropDownRejectBooking.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnDropDownRejectBooking.DropDownControl = Me.popupRejectBooking
        Me.btnDropDownRejectBooking.Location = New System.Drawing.Point(6, 64)
        Me.btnDropDownRejectBooking.MenuManager = Me.BarManager1
        Me.btnDropDownRejectBooking.Name = "btnDropDownRejectBooking"
        Me.btnDropDownRejectBooking.Size = New System.Drawing.Size(184, 28)
        ToolTipTitleItem35.Text = "Reject / Dealocate Booking"
        ToolTipItem69.LeftIndent = 6
        SuperToolTip19.Items.Add(ToolTipTitleItem35)
        SuperToolTip19.Items.Add(ToolTipItem69)
        Me.btnDropDownRejectBooking.SuperTip = SuperToolTip19
        Me.btnDropDownRejectBooking.TabIndex = 44
        Me.btnDropDownRejectBooking.Text = "Reject / Deallocate Booking"
        Me.popupRejectBooking.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupRejectBooking.Controls.Add(Me.txtRejectionReason)
        Me.popupRejectBooking.Controls.Add(Me.lblReason)
        Me.popupRejectBooking.Controls.Add(Me.btnCancelRejectBooking)
        Me.popupRejectBooking.Controls.Add(Me.btnRejectBooking)
        Me.popupRejectBooking.Location = New System.Drawing.Point(1421, 50)
        Me.popupRejectBooking.Name = "popupRejectBooking"
        Me.popupRejectBooking.Ribbon = Me.RibbonControl1
        Me.popupRejectBooking.Size = New System.Drawing.Size(276, 160)
        Me.popupRejectBooking.TabIndex = 5
        Me.popupRejectBooking.Visible = False
        Me.txtRejectionReason.Location = New System.Drawing.Point(15, 28)
        Me.txtRejectionReason.MenuManager = Me.RibbonControl1
        Me.txtRejectionReason.Name = "txtRejectionReason"
        Me.txtRejectionReason.Size = New System.Drawing.Size(246, 73)
        Me.txtRejectionReason.TabIndex = 45
        Me.lblReason.Location = New System.Drawing.Point(13, 8)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(98, 13)
        Me.lblReason.TabIndex = 44
        Me.lblReason.Text = "Reason for rejecting"
        Me.btnCancelRejectBooking.Location = New System.Drawing.Point(15, 116)
        Me.btnCancelRejectBooking.Name = "btnCancelRejectBooking"
        Me.btnCancelRejectBooking.Size = New System.Drawing.Size(62, 28)
        Me.btnCancelRejectBooking.TabIndex = 43
        Me.btnCancelRejectBooking.Text = "Close"
        Me.btnRejectBooking.Image = Global.PelveNex.My.Resources.Resources.navMcContact16
        Me.btnRejectBooking.Location = New System.Drawing.Point(131, 116)
        Me.btnRejectBooking.Name = "btnRejectBooking"
        Me.btnRejectBooking.Size = New System.Drawing.Size(130, 28)
        ToolTipTitleItem36.Text = "Confirm Booking"
        ToolTipItem70.LeftIndent = 6
        ToolTipItem70.Text = "This relates to bookings where an MC has requested it goes in one of their proper" & _
    "ties. Once the Tour operator has confirmed, click here to finalise and confirm t" & _
    "his booking to the MC."
        SuperToolTip20.Items.Add(ToolTipTitleItem36)
        SuperToolTip20.Items.Add(ToolTipItem70)
        Me.btnRejectBooking.SuperTip = SuperToolTip20
        Me.btnRejectBooking.TabIndex = 42
        Me.btnRejectBooking.Text = "Reject Reservation"
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.MaxItemId = 0
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1851, 0)
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 869)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1851, 0)
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 869)
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1851, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 869)
        Me.btnConfirmBooking.Image = Global.PelveNex.My.Resources.Resources.navMcContact16
        Me.btnConfirmBooking.Location = New System.Drawing.Point(116, 30)
        Me.btnConfirmBooking.Name = "btnConfirmBooking"
        Me.btnConfirmBooking.Size = New System.Drawing.Size(74, 28)
        ToolTipTitleItem37.Text = "Confirm Booking"
        ToolTipItem71.LeftIndent = 6
        ToolTipItem71.Text = "This relates to bookings where an MC has requested it goes in one of their proper" & _
    "ties. Once the Tour operator has confirmed, click here to finalise and confirm t" & _
    "his booking to the MC."
        SuperToolTip21.Items.Add(ToolTipTitleItem37)
        SuperToolTip21.Items.Add(ToolTipItem71)
        Me.btnConfirmBooking.SuperTip = SuperToolTip21
        Me.btnConfirmBooking.TabIndex = 41
        Me.btnConfirmBooking.Text = "Confirm"
        Me.grpFilter.Controls.Add(Me.radFilter)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpFilter.Location = New System.Drawing.Point(362, 0)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(142, 99)
        Me.grpFilter.TabIndex = 3
        Me.grpFilter.Text = "Filter Controls"
        Me.radFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radFilter.EditValue = 0
        Me.radFilter.Location = New System.Drawing.Point(2, 21)
        Me.radFilter.MenuManager = Me.RibbonControl1
        Me.radFilter.Name = "radFilter"
        Me.radFilter.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Show All"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Show Open"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Show Requested"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Show Confirmed")})
        Me.radFilter.Size = New System.Drawing.Size(138, 76)
        Me.radFilter.TabIndex = 0
        Me.GroupControl2.Controls.Add(Me.btnExportCRS)
        Me.GroupControl2.Controls.Add(Me.btnPrintCRS)
        Me.GroupControl2.Controls.Add(Me.btnImportBookings)
        Me.GroupControl2.Controls.Add(Me.btnNotifyMCs)
        Me.GroupControl2.Controls.Add(Me.btnShowAddNewBookingForm)
        Me.GroupControl2.Controls.Add(Me.btnDeleteBooking)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(362, 99)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Manage Bookings"
        Me.btnExportCRS.Image = Global.PelveNex.My.Resources.Resources.navCCRefunded20
        Me.btnExportCRS.Location = New System.Drawing.Point(267, 64)
        Me.btnExportCRS.Name = "btnExportCRS"
        Me.btnExportCRS.Size = New System.Drawing.Size(78, 28)
        Me.btnExportCRS.TabIndex = 43
        Me.btnExportCRS.Text = "Export"
        Me.btnPrintCRS.Image = Global.PelveNex.My.Resources.Resources.navPrintIcon20px
        Me.btnPrintCRS.Location = New System.Drawing.Point(267, 30)
        Me.btnPrintCRS.Name = "btnPrintCRS"
        Me.btnPrintCRS.Size = New System.Drawing.Size(78, 28)
        Me.btnPrintCRS.TabIndex = 42
        Me.btnPrintCRS.Text = "Print"
        Me.btnImportBookings.Image = Global.PelveNex.My.Resources.Resources.navGetBooking16
        Me.btnImportBookings.Location = New System.Drawing.Point(144, 64)
        Me.btnImportBookings.Name = "btnImportBookings"
        Me.btnImportBookings.Size = New System.Drawing.Size(99, 28)
        Me.btnImportBookings.TabIndex = 41
        Me.btnImportBookings.Text = "Import"
        Me.btnNotifyMCs.Image = Global.PelveNex.My.Resources.Resources.navMcContact16
        Me.btnNotifyMCs.Location = New System.Drawing.Point(144, 30)
        Me.btnNotifyMCs.Name = "btnNotifyMCs"
        Me.btnNotifyMCs.Size = New System.Drawing.Size(100, 28)
        ToolTipTitleItem34.Text = "Notify MC's of new booking(s)"
        ToolTipItem68.LeftIndent = 6
        ToolTipItem68.Text = "This will send an email to all subscribing MCs to notify them that there are new " & _
    "bookings available. Do this after adding any new bookings."
        SuperToolTip18.Items.Add(ToolTipTitleItem34)
        SuperToolTip18.Items.Add(ToolTipItem68)
        Me.btnNotifyMCs.SuperTip = SuperToolTip18
        Me.btnNotifyMCs.TabIndex = 40
        Me.btnNotifyMCs.Text = "Notify MCs"
        Me.btnShowAddNewBookingForm.Image = Global.PelveNex.My.Resources.Resources.navAddBooking16
        Me.btnShowAddNewBookingForm.Location = New System.Drawing.Point(8, 30)
        Me.btnShowAddNewBookingForm.Name = "btnShowAddNewBookingForm"
        Me.btnShowAddNewBookingForm.Size = New System.Drawing.Size(117, 28)
        Me.btnShowAddNewBookingForm.TabIndex = 0
        Me.btnShowAddNewBookingForm.Text = "Add Booking"
        Me.btnDeleteBooking.Image = Global.PelveNex.My.Resources.Resources.navDeleteBooking16
        Me.btnDeleteBooking.Location = New System.Drawing.Point(8, 64)
        Me.btnDeleteBooking.Name = "btnDeleteBooking"
        Me.btnDeleteBooking.Size = New System.Drawing.Size(117, 28)
        Me.btnDeleteBooking.TabIndex = 1
        Me.btnDeleteBooking.Text = "Delete Booking"
        Me.tbEmailTemplates.Controls.Add(Me.reEmailTemplates)
        Me.tbEmailTemplates.Controls.Add(Me.RibbonControl1)
        Me.tbEmailTemplates.Controls.Add(Me.PanelControl2)
        Me.tbEmailTemplates.Name = "tbEmailTemplates"
        Me.tbEmailTemplates.Size = New System.Drawing.Size(1061, 610)
        Me.tbEmailTemplates.Text = "Email Templates"
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.txtEmailTemplateSubject)
        Me.PanelControl2.Controls.Add(Me.LabelControl15)
        Me.PanelControl2.Controls.Add(Me.LabelControl14)
        Me.PanelControl2.Controls.Add(Me.gleEmailTemplate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 542)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1061, 68)
        Me.PanelControl2.TabIndex = 0
        Me.txtEmailTemplateSubject.Location = New System.Drawing.Point(432, 31)
        Me.txtEmailTemplateSubject.MenuManager = Me.RibbonControl1
        Me.txtEmailTemplateSubject.Name = "txtEmailTemplateSubject"
        Me.txtEmailTemplateSubject.Properties.MaxLength = 50
        Me.txtEmailTemplateSubject.Size = New System.Drawing.Size(335, 20)
        Me.txtEmailTemplateSubject.TabIndex = 3
        Me.LabelControl15.Location = New System.Drawing.Point(432, 12)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl15.TabIndex = 2
        Me.LabelControl15.Text = "Email Subject Line"
        Me.LabelControl14.Location = New System.Drawing.Point(7, 12)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl14.TabIndex = 1
        Me.LabelControl14.Text = "Select template to edit"
        Me.gleEmailTemplate.EditValue = 1
        Me.gleEmailTemplate.Location = New System.Drawing.Point(7, 31)
        Me.gleEmailTemplate.MenuManager = Me.RibbonControl1
        Me.gleEmailTemplate.Name = "gleEmailTemplate"
        Me.gleEmailTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleEmailTemplate.Properties.DataSource = Me.BSEmailTemplates
        Me.gleEmailTemplate.Properties.DisplayMember = "TemplateName"
        Me.gleEmailTemplate.Properties.PopupFormSize = New System.Drawing.Size(420, 40)
        Me.gleEmailTemplate.Properties.ValueMember = "ID"
        Me.gleEmailTemplate.Properties.View = Me.GridViewSelectEmailTemplate
        Me.gleEmailTemplate.Size = New System.Drawing.Size(419, 20)
        Me.gleEmailTemplate.TabIndex = 0
        Me.GridViewSelectEmailTemplate.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn25, Me.GridColumn26})
        Me.GridViewSelectEmailTemplate.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewSelectEmailTemplate.Name = "GridViewSelectEmailTemplate"
        Me.GridViewSelectEmailTemplate.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSelectEmailTemplate.OptionsView.ShowColumnHeaders = False
        Me.GridViewSelectEmailTemplate.OptionsView.ShowGroupPanel = False
        Me.GridViewSelectEmailTemplate.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn26, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridColumn25.Caption = "Template Name"
        Me.GridColumn25.FieldName = "TemplateName"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 0
        Me.GridColumn26.Caption = "ID"
        Me.GridColumn26.FieldName = "ID"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.ShowInCustomizationForm = False
        Me.tbEmail.Controls.Add(Me.wbEmail)
        Me.tbEmail.Controls.Add(Me.PanelControl5)
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(1061, 610)
        Me.tbEmail.Text = "Email - crs@bookings.example"
        Me.wbEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbEmail.Location = New System.Drawing.Point(0, 37)
        Me.wbEmail.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbEmail.Name = "wbEmail"
        Me.wbEmail.ScriptErrorsSuppressed = True
        Me.wbEmail.Size = New System.Drawing.Size(1061, 573)
        Me.wbEmail.TabIndex = 0
        Me.wbEmail.Url = New System.Uri("", System.UriKind.Relative)
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.btnEmailHome)
        Me.PanelControl5.Controls.Add(Me.btnNext)
        Me.PanelControl5.Controls.Add(Me.btnBack)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1061, 37)
        Me.PanelControl5.TabIndex = 1
        Me.btnEmailHome.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEmailHome.Location = New System.Drawing.Point(108, 0)
        Me.btnEmailHome.Name = "btnEmailHome"
        Me.btnEmailHome.Size = New System.Drawing.Size(84, 37)
        Me.btnEmailHome.TabIndex = 2
        Me.btnEmailHome.Text = "Logon Page"
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNext.Location = New System.Drawing.Point(54, 0)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(54, 37)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = ">"
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBack.Location = New System.Drawing.Point(0, 0)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(54, 37)
        Me.btnBack.TabIndex = 0
        Me.btnBack.Text = "<"
        Me.tbPackLate.Controls.Add(Me.gridPacklate)
        Me.tbPackLate.Controls.Add(Me.PanelControl6)
        Me.tbPackLate.Name = "tbPackLate"
        Me.tbPackLate.Size = New System.Drawing.Size(1061, 610)
        Me.tbPackLate.Text = "PackLate Bookings"
        Me.gridPacklate.DataSource = Me.BSPacklateBookings
        Me.gridPacklate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridPacklate.Location = New System.Drawing.Point(0, 0)
        Me.gridPacklate.MainView = Me.GridViewPacklate
        Me.gridPacklate.MenuManager = Me.RibbonControl1
        Me.gridPacklate.Name = "gridPacklate"
        Me.gridPacklate.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit3, Me.RepositoryItemDateEdit2, Me.txt15})
        Me.gridPacklate.Size = New System.Drawing.Size(1061, 558)
        Me.gridPacklate.TabIndex = 0
        Me.gridPacklate.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPacklate})
        Me.GridViewPacklate.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBookingID, Me.GridColumn40, Me.colPackLateRate, Me.colPackLateRateExTax, Me.GridColumn44, Me.GridColumn70, Me.GridColumn69, Me.GridColumn51, Me.colDateFrom, Me.colDateTo, Me.GridColumn41, Me.GridColumn42, Me.colCancelled, Me.colMCName, Me.colName, Me.GridColumn43, Me.GridColumn45, Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50})
        Me.GridViewPacklate.GridControl = Me.gridPacklate
        Me.GridViewPacklate.Name = "GridViewPacklate"
        Me.GridViewPacklate.OptionsView.ColumnAutoWidth = False
        Me.GridViewPacklate.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewPacklate.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewPacklate.OptionsView.ShowAutoFilterRow = True
        Me.GridViewPacklate.OptionsView.ShowFooter = True
        Me.GridViewPacklate.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDateFrom, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.colBookingID.FieldName = "BookingID"
        Me.colBookingID.Name = "colBookingID"
        Me.colBookingID.OptionsColumn.AllowEdit = False
        Me.colBookingID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.colBookingID.Visible = True
        Me.colBookingID.VisibleIndex = 0
        Me.colBookingID.Width = 81
        Me.GridColumn40.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn40.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn40.FieldName = "PropertyID"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 2
        Me.GridColumn40.Width = 85
        Me.colPackLateRate.AppearanceCell.Options.UseTextOptions = True
        Me.colPackLateRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colPackLateRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colPackLateRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colPackLateRate.FieldName = "PackLateRate"
        Me.colPackLateRate.Name = "colPackLateRate"
        Me.colPackLateRate.OptionsColumn.AllowEdit = False
        Me.colPackLateRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colPackLateRate.Visible = True
        Me.colPackLateRate.VisibleIndex = 3
        Me.colPackLateRate.Width = 98
        Me.colPackLateRateExTax.Caption = "PackLate Rate Ex Tax"
        Me.colPackLateRateExTax.DisplayFormat.FormatString = "0.00"
        Me.colPackLateRateExTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPackLateRateExTax.FieldName = "PackLateRateExTax"
        Me.colPackLateRateExTax.Name = "colPackLateRateExTax"
        Me.colPackLateRateExTax.Visible = True
        Me.colPackLateRateExTax.VisibleIndex = 4
        Me.colPackLateRateExTax.Width = 120
        Me.GridColumn44.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn44.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn44.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn44.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn44.Caption = "Cylavio Commission from MC"
        Me.GridColumn44.FieldName = "CylavioCommission"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.OptionsColumn.AllowEdit = False
        Me.GridColumn44.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 6
        Me.GridColumn44.Width = 145
        Me.GridColumn70.Caption = "Cylavio Commission from Packlate"
        Me.GridColumn70.DisplayFormat.FormatString = "0.00"
        Me.GridColumn70.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn70.FieldName = "GridColumn70"
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.OptionsColumn.AllowEdit = False
        Me.GridColumn70.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn70.UnboundExpression = "[PackLateRateExTax] * .01"
        Me.GridColumn70.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumn70.Visible = True
        Me.GridColumn70.VisibleIndex = 5
        Me.GridColumn70.Width = 167
        Me.GridColumn69.Caption = "Comms recd from Packlate?"
        Me.GridColumn69.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.GridColumn69.CustomizationCaption = "Cylavio Commission received from Packlate?"
        Me.GridColumn69.FieldName = "CylavioCommissionReceivedFromPacklate"
        Me.GridColumn69.Name = "GridColumn69"
        Me.GridColumn69.Visible = True
        Me.GridColumn69.VisibleIndex = 9
        Me.GridColumn69.Width = 140
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        Me.GridColumn51.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn51.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn51.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn51.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn51.Caption = "Total to MC"
        Me.GridColumn51.FieldName = "TotalPriceCurrency1"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.OptionsColumn.AllowEdit = False
        Me.GridColumn51.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 7
        Me.colDateFrom.Caption = "Arrival Date"
        Me.colDateFrom.FieldName = "DateFrom"
        Me.colDateFrom.Name = "colDateFrom"
        Me.colDateFrom.OptionsColumn.AllowEdit = False
        Me.colDateFrom.Visible = True
        Me.colDateFrom.VisibleIndex = 12
        Me.colDateFrom.Width = 96
        Me.colDateTo.Caption = "Departure Date"
        Me.colDateTo.FieldName = "DateTo"
        Me.colDateTo.Name = "colDateTo"
        Me.colDateTo.OptionsColumn.AllowEdit = False
        Me.colDateTo.Visible = True
        Me.colDateTo.VisibleIndex = 13
        Me.colDateTo.Width = 97
        Me.GridColumn41.Caption = "Date Booked"
        Me.GridColumn41.FieldName = "DateAdded"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.OptionsColumn.AllowEdit = False
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 1
        Me.GridColumn41.Width = 106
        Me.GridColumn42.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn42.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn42.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn42.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn42.FieldName = "Nights"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.AllowEdit = False
        Me.GridColumn42.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 14
        Me.GridColumn42.Width = 49
        Me.colCancelled.AppearanceHeader.Options.UseTextOptions = True
        Me.colCancelled.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCancelled.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.colCancelled.FieldName = "Cancelled"
        Me.colCancelled.Name = "colCancelled"
        Me.colCancelled.OptionsColumn.AllowEdit = False
        Me.colCancelled.Visible = True
        Me.colCancelled.VisibleIndex = 21
        Me.colCancelled.Width = 74
        Me.colMCName.FieldName = "MCName"
        Me.colMCName.Name = "colMCName"
        Me.colMCName.OptionsColumn.AllowEdit = False
        Me.colMCName.Visible = True
        Me.colMCName.VisibleIndex = 16
        Me.colMCName.Width = 150
        Me.colName.Caption = "Guest Name"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.OptionsColumn.AllowEdit = False
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 15
        Me.colName.Width = 151
        Me.GridColumn43.Caption = "Property Name"
        Me.GridColumn43.FieldName = "MCPropertyName"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.OptionsColumn.AllowEdit = False
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 11
        Me.GridColumn43.Width = 115
        Me.GridColumn45.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn45.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn45.Caption = "CRS Paid by Packlate?"
        Me.GridColumn45.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.GridColumn45.FieldName = "CRSPaidBySupplier"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 8
        Me.GridColumn45.Width = 116
        Me.GridColumn46.Caption = "Date CRS Paid by Supplier"
        Me.GridColumn46.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GridColumn46.FieldName = "DateCRSPaidBySupplier"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 17
        Me.GridColumn46.Width = 141
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        Me.GridColumn47.Caption = "CRS Supplier Payment Ref"
        Me.GridColumn47.ColumnEdit = Me.txt15
        Me.GridColumn47.FieldName = "CRSSupplierPaymentRef"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 18
        Me.GridColumn47.Width = 149
        Me.txt15.AutoHeight = False
        Me.txt15.MaxLength = 15
    End Sub
End Class
