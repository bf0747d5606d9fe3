Partial Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colCancelled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.b2b = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTentitive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BSBookings = New System.Windows.Forms.BindingSource()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridArrivalDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GLECategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.BSBookingCategories = New System.Windows.Forms.BindingSource()
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDateTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridDepartureDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt100 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colHeat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalIncTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmountDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOwnerBooking = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTentitiveExpireDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSupersiteAgent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactAgent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem5 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.mnuMoveBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuCancelMoveBookingPopup = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuPrintBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuCancelBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuViewRatesAndExtras = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPopupContainerEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.BarEditItem3 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.mnuSendConfirmation = New DevExpress.XtraBars.BarButtonItem()
        Me.popupGuestBookingConfirmation = New DevExpress.XtraBars.PopupControlContainer()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.gleTemplate = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView12 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.lblEmailAddress = New DevExpress.XtraEditors.LabelControl()
        Me.ckCopyToSelf = New DevExpress.XtraEditors.CheckEdit()
        Me.radOwnerOrGuestConfirmation = New DevExpress.XtraEditors.RadioGroup()
        Me.btnCancelGuestBookingConfirmationPopup = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSendGuestBookingConfirmation = New DevExpress.XtraEditors.SimpleButton()
        Me.txtGuestConfEmailAddress = New DevExpress.XtraEditors.TextEdit()
        Me.mnuCreditCardPaymentLink = New DevExpress.XtraBars.BarButtonItem()
        Me.popupCardLink = New DevExpress.XtraBars.PopupControlContainer()
        Me.btnCCCopyToClipboard = New DevExpress.XtraEditors.SimpleButton()
        Me.lnkCCPaymentLink = New System.Windows.Forms.LinkLabel()
        Me.txtCCAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.radCCPaymentType = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.mnuAddNewBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuViewHistory = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuBookingHistory = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem4 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarEditItem5 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarEditItem6 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.mnuAddBookingAction = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuBookingActionHistory = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuViewUploadedImages = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuDeleteBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.BookingsBindingSource = New System.Windows.Forms.BindingSource()
        Me.pnlBottomMenuBar = New DevExpress.XtraEditors.PanelControl()
        Me.btnViewAmountToOwner = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.dtShowBookingsSince = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAddBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.ckShowCancelled = New DevExpress.XtraEditors.CheckEdit()
        Me.btnPrintBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.ckShowComments = New DevExpress.XtraEditors.CheckEdit()
        Me.btnDeleteBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.tabBookingDetails = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.NavBarControlBookingsGeneral = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGeneralDetails = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.txtImportedBookingRef = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSupplierRef = New DevExpress.XtraEditors.TextEdit()
        Me.lblSupplierRef = New DevExpress.XtraEditors.LabelControl()
        Me.gleAgent = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblSupersiteAgent = New DevExpress.XtraEditors.LabelControl()
        Me.btnRateDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.gleReferrer = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.lblReferrer = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.dteDateBooked = New DevExpress.XtraEditors.DateEdit()
        Me.txtBookingID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLBC = New DevExpress.XtraEditors.TextEdit()
        Me.pnlBookingCategory = New DevExpress.XtraEditors.PanelControl()
        Me.cmbBookingCategory = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.RepositoryItemColorEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblBookingCategory = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.ckBookingRequirements = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.txtBookingRequirements = New DevExpress.XtraEditors.TextEdit()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.lblPartySize = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.numChildren = New DevExpress.XtraEditors.SpinEdit()
        Me.numAdults = New DevExpress.XtraEditors.SpinEdit()
        Me.ArrivalDepartureTab = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.grpCheckInOut = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.btnUpdateDates = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbDepartureTime = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbArrivalTime = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ckLateCheckout = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNights = New DevExpress.XtraEditors.LabelControl()
        Me.ckEarlyCheckin = New DevExpress.XtraEditors.CheckEdit()
        Me.dteArrive = New DevExpress.XtraEditors.TextEdit()
        Me.dteDepart = New DevExpress.XtraEditors.TextEdit()
        Me.txtDepartureInfo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtArrivalInfo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.btnMove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGuestBookingConfirmation = New DevExpress.XtraEditors.DropDownButton()
        Me.NavBarArrivalDeparture = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarPartySize = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarBookingRequirements = New DevExpress.XtraNavBar.NavBarGroup()
        Me.tabStatus = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlStatus = New DevExpress.XtraEditors.PanelControl()
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckBFSent = New DevExpress.XtraEditors.CheckEdit()
        Me.ckDepositReceived = New DevExpress.XtraEditors.CheckEdit()
        Me.ckReferrerPaid = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ckCancelled = New DevExpress.XtraEditors.CheckEdit()
        Me.txtReferrer = New DevExpress.XtraEditors.TextEdit()
        Me.ckSecDepReturned = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit8 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckBFReceived = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit7 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckSecDepReceived = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit6 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckDirectionsSent = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit5 = New DevExpress.XtraEditors.PictureEdit()
        Me.ckBalanceReceived = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit4 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.tabMoreInfo = New DevExpress.XtraTab.XtraTabPage()
        Me.grpComments = New DevExpress.XtraEditors.GroupControl()
        Me.txtComments = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtPrivateComments = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnTrackChanges = New DevExpress.XtraEditors.DropDownButton()
        Me.popupBookingChanges = New DevExpress.XtraBars.PopupControlContainer()
        Me.gridBookings = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBookings = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colStatusDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBookingID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCCommission = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoolHeat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpContactDetails = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.lblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelephone = New DevExpress.XtraEditors.TextEdit()
        Me.tabGuestList = New DevExpress.XtraTab.XtraTabPage()
        Me.GridPartyMembers = New DevExpress.XtraGrid.GridControl()
        Me.bsPartyMembers = New System.Windows.Forms.BindingSource()
        Me.GridViewPartyMembers = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colGuestName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colGuestAge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddPartyMember = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeletePartyMember = New DevExpress.XtraEditors.SimpleButton()
        Me.tabClean = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.BSCleans = New System.Windows.Forms.BindingSource()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCleanDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colCleanerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GLECleaner = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCleanType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GLECleanType = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCleanComments = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colCleanID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDeleteClean = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddClean = New DevExpress.XtraEditors.DropDownButton()
        Me.popupAddClean = New DevExpress.XtraBars.PopupControlContainer()
        Me.brnCancelAddClean = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddNewClean = New DevExpress.XtraEditors.SimpleButton()
        Me.txtAddCleanComments = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.GLEAddCleanType = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.GLEAddCleaner = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.dteAddCleanDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabBookings = New DevExpress.XtraTab.XtraTabControl()
        Me.tbBookings = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlPackLateWarning = New DevExpress.XtraEditors.PanelControl()
        Me.lblPackLateWarning = New DevExpress.XtraEditors.LabelControl()
        Me.AddBooking1 = New PelveNex.AddBooking()
        Me.tbCalendar = New DevExpress.XtraTab.XtraTabPage()
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPrintCalendarYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPrintCalendarMonth = New DevExpress.XtraScheduler.UI.MonthEdit()
        Me.btnPrintCalendar = New DevExpress.XtraEditors.SimpleButton()
        Me.popupMoveBooking = New DevExpress.XtraBars.PopupMenu()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridArrivalDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridArrivalDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GLECategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookingCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDepartureDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDepartureDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupGuestBookingConfirmation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupGuestBookingConfirmation.SuspendLayout()
        CType(Me.gleTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCopyToSelf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radOwnerOrGuestConfirmation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGuestConfEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupCardLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupCardLink.SuspendLayout()
        CType(Me.txtCCAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radCCPaymentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BookingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBottomMenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottomMenuBar.SuspendLayout()
        CType(Me.dtShowBookingsSince.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtShowBookingsSince.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowCancelled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBookingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBookingDetails.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.NavBarControlBookingsGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControlBookingsGeneral.SuspendLayout()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.txtImportedBookingRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSupplierRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleReferrer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDateBooked.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDateBooked.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLBC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBookingCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBookingCategory.SuspendLayout()
        CType(Me.cmbBookingCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.ckBookingRequirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingRequirements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        CType(Me.numChildren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAdults.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ArrivalDepartureTab.SuspendLayout()
        CType(Me.grpCheckInOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCheckInOut.SuspendLayout()
        CType(Me.cmbDepartureTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbArrivalTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckLateCheckout.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckEarlyCheckin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteArrive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDepart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartureInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArrivalInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabStatus.SuspendLayout()
        CType(Me.pnlStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlStatus.SuspendLayout()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBFSent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDepositReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckReferrerPaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCancelled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferrer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSecDepReturned.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBFReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSecDepReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDirectionsSent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBalanceReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMoreInfo.SuspendLayout()
        CType(Me.grpComments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpComments.SuspendLayout()
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtPrivateComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.popupBookingChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupBookingChanges.SuspendLayout()
        CType(Me.gridBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpContactDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpContactDetails.SuspendLayout()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGuestList.SuspendLayout()
        CType(Me.GridPartyMembers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsPartyMembers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPartyMembers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.tabClean.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GLECleaner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GLECleanType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.popupAddClean, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddClean.SuspendLayout()
        CType(Me.txtAddCleanComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GLEAddCleanType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GLEAddCleaner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAddCleanDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAddCleanDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBookings.SuspendLayout()
        Me.tbBookings.SuspendLayout()
        CType(Me.pnlPackLateWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPackLateWarning.SuspendLayout()
        Me.tbCalendar.SuspendLayout()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.cmbPrintCalendarYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPrintCalendarMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupMoveBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colCancelled
        '
        Me.colCancelled.Caption = "GridColumn1"
        Me.colCancelled.FieldName = "Cancelled"
        Me.colCancelled.Name = "colCancelled"
        Me.colCancelled.OptionsColumn.ShowInCustomizationForm = False
        '
        'b2b
        '
        Me.b2b.Caption = "b2b"
        Me.b2b.FieldName = "b2b"
        Me.b2b.Name = "b2b"
        Me.b2b.OptionsColumn.AllowEdit = False
        Me.b2b.OptionsColumn.AllowFocus = False
        Me.b2b.OptionsColumn.ReadOnly = True
        Me.b2b.OptionsColumn.ShowInCustomizationForm = False
        '
        'colTentitive
        '
        Me.colTentitive.Caption = "Tentative"
        Me.colTentitive.FieldName = "Tentitive"
        Me.colTentitive.Name = "colTentitive"
        Me.colTentitive.OptionsColumn.AllowEdit = False
        '
        'colStatusCode
        '
        Me.colStatusCode.AppearanceCell.Options.UseTextOptions = True
        Me.colStatusCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colStatusCode.AppearanceHeader.Options.UseTextOptions = True
        Me.colStatusCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colStatusCode.Caption = "Status"
        Me.colStatusCode.FieldName = "StatusCode"
        Me.colStatusCode.Name = "colStatusCode"
        Me.colStatusCode.OptionsColumn.AllowFocus = False
        Me.colStatusCode.Visible = True
        Me.colStatusCode.VisibleIndex = 0
        Me.colStatusCode.Width = 60
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.GridView4.GridControl = Me.GridControl1
        Me.GridView4.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "DateFrom", Nothing, "{0} Bookings")})
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView4.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView4.OptionsPrint.PrintPreview = True
        Me.GridView4.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView4.OptionsView.EnableAppearanceOddRow = True
        Me.GridView4.OptionsView.ShowGroupedColumns = True
        Me.GridView4.OptionsView.ShowPreview = True
        Me.GridView4.PreviewFieldName = "Comments"
        Me.GridView4.PreviewIndent = 50
        Me.GridView4.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Name"
        Me.GridColumn1.FieldName = "Name"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Arrive"
        Me.GridColumn2.FieldName = "DateFrom"
        Me.GridColumn2.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateYear
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Depart"
        Me.GridColumn3.FieldName = "DateTo"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Pool Heat"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn4.FieldName = "PoolHeat"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Cancelled"
        Me.GridColumn5.FieldName = "Cancelled"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.BSBookings
        Me.GridControl1.Dock = DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.GridArrivalDate, Me.GridDepartureDate, Me.GLECategory, Me.txt100})
        Me.GridControl1.Size = New System.Drawing.Size(571, 567)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2, Me.GridView4})
        '
        'BSBookings
        '
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn17, Me.colDateFrom, Me.GridColumn15, Me.colDateTo, Me.colName, Me.colCancelled, Me.colHeat, Me.b2b, Me.GridColumn31, Me.colTotalIncTax, Me.colTotalPaid, Me.colAmountDue, Me.colOwnerBooking, Me.GridColumn34, Me.colTentitive, Me.colTentitiveExpireDate, Me.colSupersiteAgent, Me.colContactAgent})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(1581, 772, 216, 199)
        StyleFormatCondition1.Appearance.ForeColor = Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.b2b
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = -1
        StyleFormatCondition2.Appearance.BackColor = Color.Red
        StyleFormatCondition2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition2.Appearance.ForeColor = Color.White
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Appearance.Options.UseFont = True
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.colTentitive
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = True
        StyleFormatCondition3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        StyleFormatCondition3.Appearance.ForeColor = Color.Silver
        StyleFormatCondition3.Appearance.Options.UseFont = True
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.colCancelled
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = -1
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFormat = "{1}  ({2})"
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "DateFrom", Nothing, "{0} Bookings")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupedColumns = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.PreviewFieldName = "Comments"
        Me.GridView1.PreviewIndent = 50
        Me.GridView1.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDateFrom, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "ID"
        Me.GridColumn17.FieldName = "ID"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.AllowFocus = False
        '
        'colDateFrom
        '
        Me.colDateFrom.Caption = "Arrive"
        Me.colDateFrom.ColumnEdit = Me.GridArrivalDate
        Me.colDateFrom.DisplayFormat.FormatString = "d"
        Me.colDateFrom.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateFrom.FieldName = "DateFrom"
        Me.colDateFrom.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateYear
        Me.colDateFrom.Name = "colDateFrom"
        Me.colDateFrom.OptionsColumn.AllowEdit = False
        Me.colDateFrom.OptionsColumn.AllowFocus = False
        Me.colDateFrom.Tag = New Date(2009, 3, 22, 14, 30, 34, 995)
        Me.colDateFrom.Visible = True
        Me.colDateFrom.VisibleIndex = 2
        Me.colDateFrom.Width = 105
        '
        'GridArrivalDate
        '
        Me.GridArrivalDate.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridArrivalDate.AutoHeight = False
        Me.GridArrivalDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridArrivalDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.GridArrivalDate.Name = "GridArrivalDate"
        Me.GridArrivalDate.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Cat"
        Me.GridColumn15.ColumnEdit = Me.GLECategory
        Me.GridColumn15.CustomizationCaption = "Booking Category"
        Me.GridColumn15.FieldName = "BookingCategory"
        Me.GridColumn15.MinWidth = 40
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.OptionsColumn.AllowFocus = False
        Me.GridColumn15.OptionsColumn.FixedWidth = True
        Me.GridColumn15.ToolTip = "Booking Category"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        Me.GridColumn15.Width = 40
        '
        'GLECategory
        '
        Me.GLECategory.AutoHeight = False
        Me.GLECategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GLECategory.DataSource = Me.BSBookingCategories
        Me.GLECategory.DisplayMember = "Code"
        Me.GLECategory.Name = "GLECategory"
        Me.GLECategory.ValueMember = "ID"
        Me.GLECategory.View = Me.GridView10
        '
        'BSBookingCategories
        '
        '
        'GridView10
        '
        Me.GridView10.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView10.Name = "GridView10"
        Me.GridView10.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView10.OptionsView.ShowGroupPanel = False
        '
        'colDateTo
        '
        Me.colDateTo.Caption = "Depart"
        Me.colDateTo.ColumnEdit = Me.GridDepartureDate
        Me.colDateTo.DisplayFormat.FormatString = "d"
        Me.colDateTo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateTo.FieldName = "DateTo"
        Me.colDateTo.Name = "colDateTo"
        Me.colDateTo.OptionsColumn.AllowEdit = False
        Me.colDateTo.OptionsColumn.AllowFocus = False
        Me.colDateTo.Tag = New Date(2009, 3, 22, 14, 30, 34, 995)
        Me.colDateTo.Visible = True
        Me.colDateTo.VisibleIndex = 3
        Me.colDateTo.Width = 105
        '
        'GridDepartureDate
        '
        Me.GridDepartureDate.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridDepartureDate.AutoHeight = False
        Me.GridDepartureDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridDepartureDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.GridDepartureDate.Name = "GridDepartureDate"
        Me.GridDepartureDate.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colName
        '
        Me.colName.AppearanceCell.Options.UseImage = True
        Me.colName.Caption = "Name"
        Me.colName.ColumnEdit = Me.txt100
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.OptionsColumn.AllowEdit = False
        Me.colName.OptionsColumn.AllowFocus = False
        Me.colName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Name", "Showing {0} Bookings", "")})
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 5
        Me.colName.Width = 207
        '
        'txt100
        '
        Me.txt100.AutoHeight = False
        Me.txt100.MaxLength = 100
        Me.txt100.Name = "txt100"
        '
        'colHeat
        '
        Me.colHeat.AppearanceHeader.Options.UseTextOptions = True
        Me.colHeat.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colHeat.Caption = "PH"
        Me.colHeat.FieldName = "PoolHeat"
        Me.colHeat.Name = "colHeat"
        Me.colHeat.OptionsColumn.AllowEdit = False
        Me.colHeat.OptionsColumn.AllowFocus = False
        Me.colHeat.OptionsColumn.FixedWidth = True
        Me.colHeat.OptionsColumn.ReadOnly = True
        Me.colHeat.Visible = True
        Me.colHeat.VisibleIndex = 0
        Me.colHeat.Width = 20
        '
        'GridColumn31
        '
        Me.GridColumn31.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn31.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn31.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn31.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn31.Caption = "Nights"
        Me.GridColumn31.FieldName = "Nights"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.FixedWidth = True
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 4
        Me.GridColumn31.Width = 40
        '
        'colTotalIncTax
        '
        Me.colTotalIncTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colTotalIncTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalIncTax.Caption = "Total Amt"
        Me.colTotalIncTax.CustomizationCaption = "Total booking amount"
        Me.colTotalIncTax.DisplayFormat.FormatString = "0.00"
        Me.colTotalIncTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalIncTax.FieldName = "TotalIncTax"
        Me.colTotalIncTax.Name = "colTotalIncTax"
        Me.colTotalIncTax.OptionsColumn.AllowEdit = False
        Me.colTotalIncTax.Visible = True
        Me.colTotalIncTax.VisibleIndex = 6
        '
        'colTotalPaid
        '
        Me.colTotalPaid.AppearanceHeader.Options.UseTextOptions = True
        Me.colTotalPaid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalPaid.Caption = "Amt Paid"
        Me.colTotalPaid.CustomizationCaption = "Total paid to date"
        Me.colTotalPaid.DisplayFormat.FormatString = "0.00"
        Me.colTotalPaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalPaid.FieldName = "AmountPaid"
        Me.colTotalPaid.Name = "colTotalPaid"
        Me.colTotalPaid.OptionsColumn.AllowEdit = False
        Me.colTotalPaid.Visible = True
        Me.colTotalPaid.VisibleIndex = 7
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
