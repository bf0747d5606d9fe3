Partial Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        btnAddClean.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        btnAddClean.DropDownControl = Me.popupAddClean
        btnAddClean.Image = My.Resources.Resources.navCleaning16
        btnAddClean.Location = New System.Drawing.Point(142, 16)
        btnAddClean.MenuManager = Me.BarManager1
        btnAddClean.Name = "btnAddClean"
        btnAddClean.Size = New System.Drawing.Size(97, 28)
        btnAddClean.TabIndex = 0
        btnAddClean.Text = "Add Clean"
        '
        'popupAddClean
        '
        popupAddClean.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        popupAddClean.CloseOnOuterMouseClick = False
        popupAddClean.Controls.Add(brnCancelAddClean)
        popupAddClean.Controls.Add(btnAddNewClean)
        popupAddClean.Controls.Add(txtAddCleanComments)
        popupAddClean.Controls.Add(LabelControl15)
        popupAddClean.Controls.Add(GLEAddCleanType)
        popupAddClean.Controls.Add(LabelControl14)
        popupAddClean.Controls.Add(GLEAddCleaner)
        popupAddClean.Controls.Add(LabelControl13)
        popupAddClean.Controls.Add(dteAddCleanDate)
        popupAddClean.Controls.Add(LabelControl12)
        popupAddClean.Location = New System.Drawing.Point(967, 382)
        popupAddClean.Manager = Me.BarManager1
        popupAddClean.Name = "popupAddClean"
        popupAddClean.Size = New System.Drawing.Size(491, 185)
        popupAddClean.TabIndex = 10
        popupAddClean.Visible = False
        '
        'brnCancelAddClean
        '
        brnCancelAddClean.Image = My.Resources.Resources.navCancel16
        brnCancelAddClean.Location = New System.Drawing.Point(329, 150)
        brnCancelAddClean.Name = "brnCancelAddClean"
        brnCancelAddClean.Size = New System.Drawing.Size(63, 25)
        brnCancelAddClean.TabIndex = 9
        brnCancelAddClean.Text = "Cancel"
        '
        'btnAddNewClean
        '
        btnAddNewClean.Image = My.Resources.Resources.navCleaning16
        btnAddNewClean.Location = New System.Drawing.Point(414, 150)
        btnAddNewClean.Name = "btnAddNewClean"
        btnAddNewClean.Size = New System.Drawing.Size(63, 25)
        btnAddNewClean.TabIndex = 8
        btnAddNewClean.Text = "Add"
        '
        'txtAddCleanComments
        '
        txtAddCleanComments.Location = New System.Drawing.Point(20, 82)
        txtAddCleanComments.MenuManager = Me.BarManager1
        txtAddCleanComments.Name = "txtAddCleanComments"
        txtAddCleanComments.Size = New System.Drawing.Size(458, 57)
        txtAddCleanComments.TabIndex = 7
        txtAddCleanComments.UseOptimizedRendering = True
        '
        'LabelControl15
        '
        LabelControl15.Location = New System.Drawing.Point(20, 63)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New System.Drawing.Size(50, 13)
        LabelControl15.TabIndex = 6
        LabelControl15.Text = "Comments"
        '
        'GLEAddCleanType
        '
        GLEAddCleanType.EditValue = "1"
        GLEAddCleanType.Location = New System.Drawing.Point(335, 38)
        GLEAddCleanType.MenuManager = Me.BarManager1
        GLEAddCleanType.Name = "GLEAddCleanType"
        GLEAddCleanType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GLEAddCleanType.Properties.DisplayMember = "CleanType"
        GLEAddCleanType.Properties.PopupFormSize = New System.Drawing.Size(0, 80)
        GLEAddCleanType.Properties.ValueMember = "ID"
        GLEAddCleanType.Properties.View = Me.GridView8
        GLEAddCleanType.Size = New System.Drawing.Size(143, 20)
        GLEAddCleanType.TabIndex = 5
        '
        'GridView8
        '
        GridView8.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn11})
        GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridView8.Name = "GridView8"
        GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView8.OptionsView.ShowColumnHeaders = False
        GridView8.OptionsView.ShowGroupPanel = False
        GridView8.OptionsView.ShowIndicator = False
        '
        'GridColumn11
        '
        GridColumn11.Caption = "GridColumn11"
        GridColumn11.FieldName = "CleanType"
        GridColumn11.Name = "GridColumn11"
        GridColumn11.Visible = True
        GridColumn11.VisibleIndex = 0
        '
        'LabelControl14
        '
        LabelControl14.Location = New System.Drawing.Point(338, 19)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(54, 13)
        LabelControl14.TabIndex = 4
        LabelControl14.Text = "Clean Type"
        '
        'GLEAddCleaner
        '
        GLEAddCleaner.EditValue = "0"
        GLEAddCleaner.Location = New System.Drawing.Point(179, 37)
        GLEAddCleaner.MenuManager = Me.BarManager1
        GLEAddCleaner.Name = "GLEAddCleaner"
        GLEAddCleaner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GLEAddCleaner.Properties.DisplayMember = "FileAs"
        GLEAddCleaner.Properties.PopupFormSize = New System.Drawing.Size(0, 80)
        GLEAddCleaner.Properties.ValueMember = "ID"
        GLEAddCleaner.Properties.View = Me.GridLookUpEdit1View
        GLEAddCleaner.Size = New System.Drawing.Size(143, 20)
        GLEAddCleaner.TabIndex = 3
        '
        'GridLookUpEdit1View
        '
        GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn10})
        GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        GridLookUpEdit1View.OptionsView.ShowIndicator = False
        GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridColumn10, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn10
        '
        GridColumn10.Caption = "Cleaner"
        GridColumn10.FieldName = "FileAs"
        GridColumn10.Name = "GridColumn10"
        GridColumn10.Visible = True
        GridColumn10.VisibleIndex = 0
        '
        'LabelControl13
        '
        LabelControl13.Location = New System.Drawing.Point(179, 19)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(37, 13)
        LabelControl13.TabIndex = 2
        LabelControl13.Text = "Cleaner"
        '
        'dteAddCleanDate
        '
        dteAddCleanDate.EditValue = Nothing
        dteAddCleanDate.Location = New System.Drawing.Point(21, 37)
        dteAddCleanDate.MenuManager = Me.BarManager1
        dteAddCleanDate.Name = "dteAddCleanDate"
        dteAddCleanDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        dteAddCleanDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dteAddCleanDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dteAddCleanDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        dteAddCleanDate.Size = New System.Drawing.Size(142, 20)
        dteAddCleanDate.TabIndex = 1
        '
        'LabelControl12
        '
        LabelControl12.Location = New System.Drawing.Point(21, 18)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(53, 13)
        LabelControl12.TabIndex = 0
        LabelControl12.Text = "Clean Date"
        '
        'LabelControl11
        '
        LabelControl11.AllowHtmlString = True
        LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        LabelControl11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl11.Dock = System.Windows.Forms.DockStyle.Top
        LabelControl11.Location = New System.Drawing.Point(0, 0)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Padding = New System.Windows.Forms.Padding(5)
        LabelControl11.Size = New System.Drawing.Size(354, 86)
        LabelControl11.TabIndex = 0
        LabelControl11.Text = "Each booking must have at least 1 clean. This must be either an 'end of stay clea" & _
    "n' or a 'spring clean'.<br><br>You can add additional cleans such as mid stay cle" & _
    "ans for each booking."
        '
        'ToolTipController1
        '
        ToolTipController1.AutoPopDelay = 10000
        ToolTipController1.Rounded = True
        '
        'DxErrorProvider1
        '
        DxErrorProvider1.ContainerControl = Me
        '
        'GridColumn6
        '
        GridColumn6.Caption = "Cleaner"
        GridColumn6.FieldName = "FileAs"
        GridColumn6.Name = "GridColumn6"
        GridColumn6.Visible = True
        GridColumn6.VisibleIndex = 0
        '
        'GridColumn7
        '
        GridColumn7.Caption = "Clean Type"
        GridColumn7.FieldName = "CleanType"
        GridColumn7.Name = "GridColumn7"
        GridColumn7.Visible = True
        GridColumn7.VisibleIndex = 0
        '
        'tabBookings
        '
        tabBookings.Location = New System.Drawing.Point(3, 3)
        tabBookings.Name = "tabBookings"
        tabBookings.SelectedTabPage = tbBookings
        tabBookings.Size = New System.Drawing.Size(935, 837)
        tabBookings.TabIndex = 32
        tabBookings.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {tbBookings, tbCalendar})
        '
        'tbBookings
        '
        tbBookings.Controls.Add(GridControl1)
        tbBookings.Controls.Add(pnlBottomMenuBar)
        tbBookings.Controls.Add(tabBookingDetails)
        tbBookings.Controls.Add(pnlPackLateWarning)
        tbBookings.Controls.Add(AddBooking1)
        tbBookings.Image = My.Resources.Resources.navAddBooking16
        tbBookings.Name = "tbBookings"
        tbBookings.Size = New System.Drawing.Size(930, 808)
        tbBookings.Text = "Bookings"
        '
        'pnlPackLateWarning
        '
        pnlPackLateWarning.Appearance.BackColor = System.Drawing.Color.LightYellow
        pnlPackLateWarning.Appearance.BackColor2 = System.Drawing.Color.White
        pnlPackLateWarning.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        pnlPackLateWarning.Appearance.Options.UseBackColor = True
        pnlPackLateWarning.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnlPackLateWarning.Controls.Add(lblPackLateWarning)
        pnlPackLateWarning.Dock = System.Windows.Forms.DockStyle.Bottom
        pnlPackLateWarning.Location = New System.Drawing.Point(0, 635)
        pnlPackLateWarning.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        pnlPackLateWarning.LookAndFeel.UseDefaultLookAndFeel = False
        pnlPackLateWarning.Name = "pnlPackLateWarning"
        pnlPackLateWarning.Size = New System.Drawing.Size(930, 48)
        pnlPackLateWarning.TabIndex = 30
        pnlPackLateWarning.Visible = False
        '
        'lblPackLateWarning
        '
        lblPackLateWarning.AllowHtmlString = True
        lblPackLateWarning.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[False]
        lblPackLateWarning.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        lblPackLateWarning.Appearance.ForeColor = System.Drawing.Color.Red
        lblPackLateWarning.Appearance.Image = My.Resources.Resources.btnCRS
        lblPackLateWarning.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        lblPackLateWarning.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lblPackLateWarning.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        lblPackLateWarning.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblPackLateWarning.Dock = System.Windows.Forms.DockStyle.Fill
        lblPackLateWarning.Location = New System.Drawing.Point(0, 0)
        lblPackLateWarning.Name = "lblPackLateWarning"
        lblPackLateWarning.Size = New System.Drawing.Size(930, 48)
        lblPackLateWarning.TabIndex = 0
        lblPackLateWarning.Text = "Warning: This is a CRS / Agent Reservation and should only<br>be modified after p" & _
    "rior agreement"
        '
        'AddBooking1
        '
        AddBooking1.Dock = System.Windows.Forms.DockStyle.Bottom
        AddBooking1.Location = New System.Drawing.Point(0, 683)
        AddBooking1.Name = "AddBooking1"
        AddBooking1.PropID = 0
        AddBooking1.Size = New System.Drawing.Size(930, 125)
        AddBooking1.TabIndex = 29
        AddBooking1.Visible = False
        '
        'tbCalendar
        '
        tbCalendar.Controls.Add(DateNavigator1)
        tbCalendar.Controls.Add(PanelControl4)
        tbCalendar.Image = My.Resources.Resources.navBookings16
        tbCalendar.Name = "tbCalendar"
        tbCalendar.Size = New System.Drawing.Size(930, 808)
        tbCalendar.Text = "Calendar"
        '
        'DateNavigator1
        '
        DateNavigator1.DateTime = New Date(2015, 1, 1, 0, 0, 0, 0)
        DateNavigator1.Dock = System.Windows.Forms.DockStyle.Fill
        DateNavigator1.HotDate = Nothing
        DateNavigator1.Location = New System.Drawing.Point(0, 0)
        DateNavigator1.Multiselect = False
        DateNavigator1.Name = "DateNavigator1"
        DateNavigator1.ShowTodayButton = False
        DateNavigator1.ShowWeekNumbers = False
        DateNavigator1.Size = New System.Drawing.Size(930, 735)
        DateNavigator1.TabIndex = 0
        '
        'PanelControl4
        '
        PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl4.Controls.Add(GroupControl3)
        PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelControl4.Location = New System.Drawing.Point(0, 735)
        PanelControl4.Name = "PanelControl4"
        PanelControl4.Size = New System.Drawing.Size(930, 73)
        PanelControl4.TabIndex = 1
        '
        'GroupControl3
        '
        GroupControl3.Controls.Add(LabelControl32)
        GroupControl3.Controls.Add(LabelControl31)
        GroupControl3.Controls.Add(cmbPrintCalendarYear)
        GroupControl3.Controls.Add(cmbPrintCalendarMonth)
        GroupControl3.Controls.Add(btnPrintCalendar)
        GroupControl3.Dock = System.Windows.Forms.DockStyle.Left
        GroupControl3.Location = New System.Drawing.Point(0, 0)
        GroupControl3.Name = "GroupControl3"
        GroupControl3.Size = New System.Drawing.Size(290, 73)
        GroupControl3.TabIndex = 1
        GroupControl3.Text = "Print"
        '
        'LabelControl32
        '
        LabelControl32.Location = New System.Drawing.Point(117, 29)
        LabelControl32.Name = "LabelControl32"
        LabelControl32.Size = New System.Drawing.Size(22, 13)
        LabelControl32.TabIndex = 4
        LabelControl32.Text = "Year"
        '
        'LabelControl31
        '
        LabelControl31.Location = New System.Drawing.Point(9, 28)
        LabelControl31.Name = "LabelControl31"
        LabelControl31.Size = New System.Drawing.Size(57, 13)
        LabelControl31.TabIndex = 3
        LabelControl31.Text = "Start month"
        '
        'cmbPrintCalendarYear
        '
        cmbPrintCalendarYear.Location = New System.Drawing.Point(117, 48)
        cmbPrintCalendarYear.MenuManager = Me.BarManager1
        cmbPrintCalendarYear.Name = "cmbPrintCalendarYear"
        cmbPrintCalendarYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPrintCalendarYear.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbPrintCalendarYear.Size = New System.Drawing.Size(67, 20)
        cmbPrintCalendarYear.TabIndex = 2
        '
        'cmbPrintCalendarMonth
        '
        cmbPrintCalendarMonth.Location = New System.Drawing.Point(5, 48)
        cmbPrintCalendarMonth.MenuManager = Me.BarManager1
        cmbPrintCalendarMonth.Name = "cmbPrintCalendarMonth"
        cmbPrintCalendarMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPrintCalendarMonth.Size = New System.Drawing.Size(98, 20)
        cmbPrintCalendarMonth.TabIndex = 1
        '
        'btnPrintCalendar
        '
        btnPrintCalendar.Image = My.Resources.Resources.navPrintIcon20px
        btnPrintCalendar.Location = New System.Drawing.Point(200, 36)
        btnPrintCalendar.Name = "btnPrintCalendar"
        btnPrintCalendar.Size = New System.Drawing.Size(80, 27)
        btnPrintCalendar.TabIndex = 0
        btnPrintCalendar.Text = "Print"
        '
        'popupMoveBooking
        '
        popupMoveBooking.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnuViewRatesAndExtras), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuMoveBooking, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuViewUploadedImages), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuSendConfirmation), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuCreditCardPaymentLink), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuBookingActionHistory), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuPrintBooking), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuAddNewBooking, True), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuCancelBooking), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuDeleteBooking), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuCancelMoveBookingPopup, True)})
        popupMoveBooking.Manager = Me.BarManager1
        popupMoveBooking.MenuCaption = "Booking Menu"
        popupMoveBooking.Name = "popupMoveBooking"
        popupMoveBooking.ShowCaption = True
        '
        'PanelBookings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(popupBookingChanges)
        Me.Controls.Add(tabBookings)
        Me.Controls.Add(popupGuestBookingConfirmation)
        Me.Controls.Add(popupCardLink)
        Me.Controls.Add(popupAddClean)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PanelBookings"
        Me.Size = New System.Drawing.Size(1850, 868)
        CType(GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridArrivalDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridArrivalDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GLECategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSBookingCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridDepartureDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridDepartureDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txt100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemPopupContainerEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(popupGuestBookingConfirmation, System.ComponentModel.ISupportInitialize).EndInit()
        popupGuestBookingConfirmation.ResumeLayout(False)
        popupGuestBookingConfirmation.PerformLayout()
        CType(gleTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckCopyToSelf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(radOwnerOrGuestConfirmation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtGuestConfEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(popupCardLink, System.ComponentModel.ISupportInitialize).EndInit()
        popupCardLink.ResumeLayout(False)
        popupCardLink.PerformLayout()
        CType(txtCCAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(radCCPaymentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BookingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pnlBottomMenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        pnlBottomMenuBar.ResumeLayout(False)
        pnlBottomMenuBar.PerformLayout()
        CType(dtShowBookingsSince.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtShowBookingsSince.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckShowCancelled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckShowComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tabBookingDetails, System.ComponentModel.ISupportInitialize).EndInit()
        tabBookingDetails.ResumeLayout(False)
        tabGeneral.ResumeLayout(False)
        CType(NavBarControlBookingsGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        NavBarControlBookingsGeneral.ResumeLayout(False)
        NavBarGroupControlContainer4.ResumeLayout(False)
        NavBarGroupControlContainer4.PerformLayout()
        CType(txtImportedBookingRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtSupplierRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gleAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gleReferrer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dteDateBooked.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dteDateBooked.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtBookingID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtLBC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pnlBookingCategory, System.ComponentModel.ISupportInitialize).EndInit()
        pnlBookingCategory.ResumeLayout(False)
        pnlBookingCategory.PerformLayout()
        CType(cmbBookingCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        NavBarGroupControlContainer1.ResumeLayout(False)
        CType(ckBookingRequirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtBookingRequirements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        NavBarGroupControlContainer2.ResumeLayout(False)
        NavBarGroupControlContainer2.PerformLayout()
        CType(numChildren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(numAdults.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ArrivalDepartureTab.ResumeLayout(False)
        ArrivalDepartureTab.PerformLayout()
        CType(grpCheckInOut, System.ComponentModel.ISupportInitialize).EndInit()
        grpCheckInOut.ResumeLayout(False)
        grpCheckInOut.PerformLayout()
        CType(cmbDepartureTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbArrivalTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckLateCheckout.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckEarlyCheckin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dteArrive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dteDepart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDepartureInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtArrivalInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        tabStatus.ResumeLayout(False)
        CType(pnlStatus, System.ComponentModel.ISupportInitialize).EndInit()
        pnlStatus.ResumeLayout(False)
        CType(PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckBFSent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckDepositReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckReferrerPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckCancelled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtReferrer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckSecDepReturned.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckBFReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckSecDepReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckDirectionsSent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ckBalanceReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        tabMoreInfo.ResumeLayout(False)
        CType(grpComments, System.ComponentModel.ISupportInitialize).EndInit()
        grpComments.ResumeLayout(False)
        CType(txtComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl2.ResumeLayout(False)
        CType(txtPrivateComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl1.ResumeLayout(False)
        CType(popupBookingChanges, System.ComponentModel.ISupportInitialize).EndInit()
        popupBookingChanges.ResumeLayout(False)
        CType(gridBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grpContactDetails, System.ComponentModel.ISupportInitialize).EndInit()
        grpContactDetails.ResumeLayout(False)
        grpContactDetails.PerformLayout()
        CType(txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        tabGuestList.ResumeLayout(False)
        CType(GridPartyMembers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bsPartyMembers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewPartyMembers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl5.ResumeLayout(False)
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        tabClean.ResumeLayout(False)
        CType(GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GLECleaner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GLECleanType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl7.ResumeLayout(False)
        CType(popupAddClean, System.ComponentModel.ISupportInitialize).EndInit()
        popupAddClean.ResumeLayout(False)
        popupAddClean.PerformLayout()
        CType(txtAddCleanComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GLEAddCleanType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GLEAddCleaner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dteAddCleanDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dteAddCleanDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tabBookings, System.ComponentModel.ISupportInitialize).EndInit()
        tabBookings.ResumeLayout(False)
        tbBookings.ResumeLayout(False)
        CType(pnlPackLateWarning, System.ComponentModel.ISupportInitialize).EndInit()
        pnlPackLateWarning.ResumeLayout(False)
        tbCalendar.ResumeLayout(False)
        CType(DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        CType(GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl3.ResumeLayout(False)
        GroupControl3.PerformLayout()
        CType(cmbPrintCalendarYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbPrintCalendarMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(popupMoveBooking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
