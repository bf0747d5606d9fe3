' Declares, as WithEvents fields, the editors, labels, panels, tab pages, grids and binding
' sources of a DevExpress user control that edits website settings, and builds them in
' InitializeComponent. Construction runs in a fixed order: every control is created first, then
' each editor's Properties object and each ISupportInitialize container gets BeginInit and each
' container gets SuspendLayout, then the first controls are configured and XtraScrollableControl1
' gets its first children, and finally InitializeComponentPart2 to InitializeComponentPart8 run in
' that order. Each BeginInit and SuspendLayout started here needs its matching EndInit and
' ResumeLayout before the panel is used. WithEvents lets methods of the class handle these
' controls' events through Handles clauses. InitializeComponent carries DebuggerStepThrough, so
' the debugger steps over it rather than into it.
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Stores -1 when checked and 0 when unchecked, not a Boolean, and starts checked. Code
    ''' that reads, writes or binds EditValue must use these integers. -1 is what CInt(True)
    ''' gives in VB, so an integer setting holding VB True shows as checked.
    ''' </summary>
    Private WithEvents HP_ShowSelectedPropertyOnEveryPage As XtraEditors.CheckEdit
    ''' <summary>
    ''' Uses the same -1 / 0 values and also starts checked. AutoHeight is off and the height is
    ''' fixed at 23, so a wrapped caption taller than that is clipped rather than growing the
    ''' control.
    ''' </summary>
    Private WithEvents HP_ShowSearchBarOnEveryPage As XtraEditors.CheckEdit
    ''' <summary>
    ''' Uses the same -1 / 0 values and starts checked, even though its caption calls the option
    ''' not recommended. It is 391 wide against 283 for its siblings so the longer caption fits
    ''' in the fixed 23-pixel height.
    ''' </summary>
    Private WithEvents HP_ShowGrid As XtraEditors.CheckEdit
    ''' <summary>
    ''' The first control added to XtraScrollableControl1, before pnlSEOMenus and the custom menu
    ''' controls, so it comes first in that container's Controls collection.
    ''' </summary>
    Private WithEvents HP_ShowAboutUsMenu As XtraEditors.CheckEdit
    ''' <summary>
    ''' Created straight after pnlSEOMenus, together with the blog menu check and the blog and site
    ''' map label boxes, and its Properties BeginInit follows pnlSEOMenus.SuspendLayout.
    ''' </summary>
    Private WithEvents HP_ShowSiteMapMenu As XtraEditors.CheckEdit
    Private WithEvents HP_ShowBlogMenu As XtraEditors.CheckEdit
    Private WithEvents LabelControl74 As XtraEditors.LabelControl
    ''' <summary>
    ''' A TextEdit, so the blog button caption is free text with no list to choose from, unlike the
    ''' custom menu links.
    ''' </summary>
    Private WithEvents HP_Blog_ButtonLabel As XtraEditors.TextEdit
    Private WithEvents LabelControl73 As XtraEditors.LabelControl
    ''' <summary>
    ''' The custom menu slots 1 to 3 are each spread over four controls: a show check, a label,
    ''' a link and an open-in-new-window check. These are matched only by the digit in their
    ''' names, so renumbering or adding a slot means keeping all four in step.
    ''' </summary>
    Private WithEvents ckCustomMenu3_OpenInNewWindow As XtraEditors.CheckEdit
    ''' <summary>
    ''' Slots 3, 2 and 1 are created and added to XtraScrollableControl1 in descending order, so the
    ''' collection order runs opposite to the slot numbers.
    ''' </summary>
    Private WithEvents ckCustomMenu2_OpenInNewWindow As XtraEditors.CheckEdit
    Private WithEvents ckCustomMenu1_OpenInNewWindow As XtraEditors.CheckEdit
    ''' <summary>
    ''' The links are ComboBoxEdit while the custom menu labels are TextEdit, so a link's EditValue
    ''' can come from Properties.Items as well as from typed text, depending on the editor's text
    ''' edit style.
    ''' </summary>
    Private WithEvents HP_CustomMenu3_Link As XtraEditors.ComboBoxEdit
    Private WithEvents HP_CustomMenu2_Link As XtraEditors.ComboBoxEdit
    Private WithEvents HP_CustomMenu1_Link As XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' HP_ShowCustomMenu3, HP_CustomMenu3_Label and LabelControl19 are added to
    ''' XtraScrollableControl1 one after another, right after the three link boxes.
    ''' </summary>
    Private WithEvents HP_ShowCustomMenu3 As XtraEditors.CheckEdit
    Private WithEvents HP_CustomMenu3_Label As XtraEditors.TextEdit
    Private WithEvents LabelControl19 As XtraEditors.LabelControl
    ''' <summary>
    ''' Added to XtraScrollableControl1 as the last child before InitializeComponent hands over to
    ''' InitializeComponentPart2.
    ''' </summary>
    Private WithEvents HP_ShowCustomMenu2 As XtraEditors.CheckEdit
    Private WithEvents HP_CustomMenu2_Label As XtraEditors.TextEdit
    Private WithEvents LabelControl18 As XtraEditors.LabelControl
    Private WithEvents HP_ShowCustomMenu1 As XtraEditors.CheckEdit
    Private WithEvents HP_CustomMenu1_Label As XtraEditors.TextEdit
    Private WithEvents LabelControl16 As XtraEditors.LabelControl
    ''' <summary>
    ''' This caption box and the other *_ButtonLabel editors are TextEdit, each with its own
    ''' Properties object put into BeginInit before any property is set.
    ''' </summary>
    Private WithEvents HP_ShowProperties_ButtonLabel As XtraEditors.TextEdit
    ''' <summary>
    ''' Each Show*Menu check has a matching *_ButtonLabel TextEdit; the pairing is by name only, so
    ''' renaming one means renaming its partner.
    ''' </summary>
    Private WithEvents HP_ShowPropertiesMenu As XtraEditors.CheckEdit
    Private WithEvents LabelControl15 As XtraEditors.LabelControl
    Private WithEvents HP_QuoteBook_ButtonLabel As XtraEditors.TextEdit
    Private WithEvents HP_ShowGalleryMenu As XtraEditors.CheckEdit
    Private WithEvents HP_Overview_ButtonLabel As XtraEditors.TextEdit
    Private WithEvents HP_ShowDetailsMenu As XtraEditors.CheckEdit
    Private WithEvents HP_Contact_ButtonLabel As XtraEditors.TextEdit
    Private WithEvents LabelControl11 As XtraEditors.LabelControl
    Private WithEvents HP_ShowOverviewMenu As XtraEditors.CheckEdit
    Private WithEvents HP_OurServices_ButtonLabel As XtraEditors.TextEdit
    Private WithEvents HP_ShowTestimonialsMenu As XtraEditors.CheckEdit
    Private WithEvents HP_Testimonials_ButtonLabel As XtraEditors.TextEdit
    Private WithEvents LabelControl4 As XtraEditors.LabelControl
    Private WithEvents HP_Rates_ButtonLabel As XtraEditors.TextEdit
    Private WithEvents LabelControl5 As XtraEditors.LabelControl
    Private WithEvents HP_Gallery_ButtonLabel As XtraEditors.TextEdit
    Private WithEvents LabelControl6 As XtraEditors.LabelControl
    Private WithEvents HP_Availability_ButtonLabel As XtraEditors.TextEdit
    Private WithEvents LabelControl7 As XtraEditors.LabelControl
    Private WithEvents HP_HomePage_ButtonLabel As XtraEditors.TextEdit
    Private WithEvents LabelControl8 As XtraEditors.LabelControl
    Private WithEvents LabelControl9 As XtraEditors.LabelControl
    Private WithEvents LabelControl13 As XtraEditors.LabelControl
    Private WithEvents LabelControl10 As XtraEditors.LabelControl
    Private WithEvents LabelControl12 As XtraEditors.LabelControl
    Private WithEvents LabelControl20 As XtraEditors.LabelControl
    Private WithEvents LabelControl3 As XtraEditors.LabelControl
    Private WithEvents LabelControl2 As XtraEditors.LabelControl
    Private WithEvents LabelControl14 As XtraEditors.LabelControl
    ''' <summary>
    ''' Created with New OpenFileDialog() and not given Me.components, so it is not disposed with
    ''' that container when the panel is disposed.
    ''' </summary>
    Private WithEvents File1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents LabelControl17 As XtraEditors.LabelControl
    ''' <summary>
    ''' A RadioGroup, so EditValue is the Value of the selected item rather than its index or
    ''' caption.
    ''' </summary>
    Private WithEvents radSearchGridKeyLocation As XtraEditors.RadioGroup
    Private WithEvents LabelControl59 As XtraEditors.LabelControl
    ''' <summary>
    ''' A SpinEdit, whose Value is a Decimal; convert it before using it as a whole count of
    ''' properties.
    ''' </summary>
    Private WithEvents HP_NumProperties As XtraEditors.SpinEdit
    ''' <summary>
    ''' Created just after XtraTabPage6, ahead of txtEnquiriesEmail. Both address boxes are plain
    ''' TextEdit, so the text is not checked against an address format by the editor.
    ''' </summary>
    Private WithEvents txtEmail_MailingListSignup As XtraEditors.TextEdit
    Private WithEvents LabelControl72 As XtraEditors.LabelControl
    Private WithEvents LabelControl36 As XtraEditors.LabelControl
    Private WithEvents txtEnquiriesEmail As XtraEditors.TextEdit
    Private WithEvents GroupControl15 As XtraEditors.GroupControl
    Private WithEvents LabelControl125 As XtraEditors.LabelControl
    ''' <summary>
    ''' Created first inside the GroupControl15 block, before the card-percent box and
    ''' pnlPayByCheck.
    ''' </summary>
    Private WithEvents ckOnlineBookerPayByCheck As XtraEditors.CheckEdit
    ''' <summary>
    ''' A TextEdit, so the percentage arrives as text and has to be converted, and checked for an
    ''' empty string, before any arithmetic.
    ''' </summary>
    Private WithEvents txtOnlineBookerPayByCCPercent As XtraEditors.TextEdit
    Private WithEvents LabelControl116 As XtraEditors.LabelControl
    Private WithEvents LabelControl117 As XtraEditors.LabelControl
    ''' <summary>
    ''' Gets both BeginInit and SuspendLayout, as every PanelControl and GroupControl here does,
    ''' because it is a container control as well as ISupportInitialize.
    ''' </summary>
    Private WithEvents pnlPayByCheck As XtraEditors.PanelControl
    Private WithEvents txtOnlineBookerPayByCardText As XtraEditors.TextEdit
    Private WithEvents txtOnlineBookerPayByCheckText As XtraEditors.TextEdit
    Private WithEvents LabelControl123 As XtraEditors.LabelControl
    Private WithEvents LabelControl122 As XtraEditors.LabelControl
    ''' <summary>
    ''' A MemoEdit, so the confirmation text can hold several lines, unlike the single-line card and
    ''' check text boxes above it.
    ''' </summary>
    Private WithEvents txtOnlineBookerPayByCheckConfirmationText As XtraEditors.MemoEdit
    Private WithEvents LabelControl119 As XtraEditors.LabelControl
    Private WithEvents GroupControl14 As XtraEditors.GroupControl
    ''' <summary>
    ''' Created at the top of the GroupControl14 block, before pnlDefaultPaymentText and the guest
    ''' booking memo.
    ''' </summary>
    Private WithEvents ckOnlineBookerOverridePaymentText As XtraEditors.CheckEdit
    ''' <summary>
    ''' The eleven labels LabelControl104 to LabelControl77 are created straight after this panel,
    ''' in that order.
    ''' </summary>
    Private WithEvents pnlDefaultPaymentText As XtraEditors.PanelControl
    Private WithEvents LabelControl104 As XtraEditors.LabelControl
    Private WithEvents LabelControl86 As XtraEditors.LabelControl
    Private WithEvents LabelControl88 As XtraEditors.LabelControl
    Private WithEvents LabelControl103 As XtraEditors.LabelControl
    Private WithEvents LabelControl102 As XtraEditors.LabelControl
    Private WithEvents LabelControl101 As XtraEditors.LabelControl
    Private WithEvents LabelControl81 As XtraEditors.LabelControl
    Private WithEvents LabelControl80 As XtraEditors.LabelControl
    Private WithEvents LabelControl79 As XtraEditors.LabelControl
    Private WithEvents LabelControl78 As XtraEditors.LabelControl
    Private WithEvents LabelControl77 As XtraEditors.LabelControl
    ''' <summary>
    ''' A MemoEdit, created after the eleven labels of pnlDefaultPaymentText.
    ''' </summary>
    Private WithEvents txtOnlineBookerOverridePaymentTextGuestBooking As XtraEditors.MemoEdit
    Private WithEvents GroupControl13 As XtraEditors.GroupControl
    Private WithEvents ckOnlineBookerOverrideGuestEmail As XtraEditors.CheckEdit
    ''' <summary>
    ''' Another container that gets both BeginInit and SuspendLayout; the template lookup is created
    ''' right after it.
    ''' </summary>
    Private WithEvents pnlEmailTemplate As XtraEditors.PanelControl
    ''' <summary>
    ''' A GridLookUpEdit, so its EditValue is the ValueMember field of the chosen row, not the text
    ''' shown. GridView12 and GridColumn19 are created right after it.
    ''' </summary>
    Private WithEvents gleOnlineBookerOverrideGuestEmailTemplate As XtraEditors.GridLookUpEdit
    Private WithEvents GridView12 As XtraGrid.Views.Grid.GridView
    Private WithEvents GridColumn19 As XtraGrid.Columns.GridColumn
    Private WithEvents LabelControl76 As XtraEditors.LabelControl
    Private WithEvents GroupControl12 As XtraEditors.GroupControl
    Private WithEvents LabelControl87 As XtraEditors.LabelControl
    ''' <summary>
    ''' The only editor created inside the GroupControl12 block; a plain TextEdit.
    ''' </summary>
    Private WithEvents txtPaypalEmailAddress As XtraEditors.TextEdit
    Private WithEvents GroupControl11 As XtraEditors.GroupControl
    ''' <summary>
    ''' Created at the top of GroupControl11, before LabelControl118 and the requirements memo.
    ''' </summary>
    Private WithEvents ckOnlineBookerShowCouponCode As XtraEditors.CheckEdit
    Private WithEvents LabelControl118 As XtraEditors.LabelControl
    ''' <summary>
    ''' Multi-line text for the booker; the last control created before tbLogon.
    ''' </summary>
    Private WithEvents txtOnlineBookerRequirementsUserText As XtraEditors.MemoEdit

#Region " tbLogon "
#End Region
    ''' <summary>
    ''' Heads the tbFeaturedProperties tab in creation order, with txtFeaturedPropertyHTML created
    ''' inside its block.
    ''' </summary>
    Private WithEvents GroupControl3 As XtraEditors.GroupControl
    ''' <summary>
    ''' A MemoEdit, so the HTML can span many lines.
    ''' </summary>
    Private WithEvents txtFeaturedPropertyHTML As XtraEditors.MemoEdit
    Private WithEvents PanelControl2 As XtraEditors.PanelControl
    ''' <summary>
    ''' Created before the five labels LabelControl71 to LabelControl67 and the six clear buttons,
    ''' and gets both BeginInit and SuspendLayout.
    ''' </summary>
    Private WithEvents GroupControl4 As XtraEditors.GroupControl
    Private WithEvents LabelControl71 As XtraEditors.LabelControl
    Private WithEvents LabelControl70 As XtraEditors.LabelControl
    Private WithEvents LabelControl69 As XtraEditors.LabelControl
    Private WithEvents LabelControl68 As XtraEditors.LabelControl
    Private WithEvents LabelControl67 As XtraEditors.LabelControl
    ''' <summary>
    ''' The six clear buttons pair with gleFeaturedProperty1 to gleFeaturedProperty6 by the
    ''' trailing digit. Adding or removing a featured slot means changing both sets.
    ''' </summary>
    Private WithEvents btnClearFP6 As XtraEditors.SimpleButton
    Private WithEvents btnClearFP5 As XtraEditors.SimpleButton
    Private WithEvents btnClearFP4 As XtraEditors.SimpleButton
    Private WithEvents btnClearFP3 As XtraEditors.SimpleButton
    Private WithEvents btnClearFP2 As XtraEditors.SimpleButton
    Private WithEvents btnClearFP1 As XtraEditors.SimpleButton
    Private WithEvents LabelControl66 As XtraEditors.LabelControl
    Private WithEvents LabelControl65 As XtraEditors.LabelControl
    ''' <summary>
    ''' The lookup editors are declared in the order 2, 3, 4, 5, 6, 1, and the GridView and
    ''' GridColumn numbers next to them run the other way. The digits in those view names do not
    ''' follow the editor digits, so go by each editor's Properties.View rather than by the
    ''' names.
    ''' </summary>
    Private WithEvents gleFeaturedProperty2 As XtraEditors.GridLookUpEdit
    Private WithEvents GridView6 As XtraGrid.Views.Grid.GridView
    Private WithEvents GridColumn13 As XtraGrid.Columns.GridColumn
    Private WithEvents LabelControl64 As XtraEditors.LabelControl
    Private WithEvents gleFeaturedProperty3 As XtraEditors.GridLookUpEdit
    Private WithEvents GridView5 As XtraGrid.Views.Grid.GridView
    Private WithEvents GridColumn12 As XtraGrid.Columns.GridColumn
    Private WithEvents LabelControl63 As XtraEditors.LabelControl
    Private WithEvents gleFeaturedProperty4 As XtraEditors.GridLookUpEdit
    Private WithEvents GridView4 As XtraGrid.Views.Grid.GridView
    Private WithEvents GridColumn11 As XtraGrid.Columns.GridColumn
    Private WithEvents LabelControl62 As XtraEditors.LabelControl
    Private WithEvents gleFeaturedProperty5 As XtraEditors.GridLookUpEdit
    Private WithEvents GridView3 As XtraGrid.Views.Grid.GridView
    Private WithEvents GridColumn10 As XtraGrid.Columns.GridColumn
    Private WithEvents LabelControl61 As XtraEditors.LabelControl
    Private WithEvents gleFeaturedProperty6 As XtraEditors.GridLookUpEdit
    Private WithEvents GridView2 As XtraGrid.Views.Grid.GridView
    Private WithEvents GridColumn8 As XtraGrid.Columns.GridColumn
    Private WithEvents LabelControl60 As XtraEditors.LabelControl
    Private WithEvents gleFeaturedProperty1 As XtraEditors.GridLookUpEdit
    Private WithEvents GridView1 As XtraGrid.Views.Grid.GridView
    Private WithEvents GridColumn7 As XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A tab page, so it gets only SuspendLayout, not BeginInit; GroupControl5, PanelControl3 and
    ''' PanelControl4 are created after it.
    ''' </summary>
    Private WithEvents tbCurrencies As XtraTab.XtraTabPage
    Private WithEvents GroupControl5 As XtraEditors.GroupControl
    ''' <summary>
    ''' Created first in the GroupControl5 block, before the base currency picker.
    ''' </summary>
    Private WithEvents ckHP_ShowCurrencyDropdown As XtraEditors.CheckEdit
    Private WithEvents LabelControl37 As XtraEditors.LabelControl
    ''' <summary>
    ''' Base currency picker. Its drop-down view GridLookUpEdit1View has two columns,
    ''' GridColumn1 and GridColumn2.
    ''' </summary>
    Private WithEvents gleBaseCurrency As XtraEditors.GridLookUpEdit
    Private WithEvents GridLookUpEdit1View As XtraGrid.Views.Grid.GridView
    Private WithEvents GridColumn1 As XtraGrid.Columns.GridColumn
    Private WithEvents GridColumn2 As XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Created just before GridExchangeRates; both get BeginInit, with the panel also suspended.
    ''' </summary>
    Private WithEvents PanelControl3 As XtraEditors.PanelControl
    ''' <summary>
    ''' The grid, BSExchangeRate and GridViewExchangeRates are created and put into BeginInit in
    ''' that order, so grid setup happens with all three deferred.
    ''' </summary>
    Private WithEvents GridExchangeRates As XtraGrid.GridControl
    ''' <summary>
    ''' Created with Me.components as its container, so it is disposed along with that container
    ''' when the panel is disposed.
    ''' </summary>
    Private WithEvents BSExchangeRate As BindingSource
    ''' <summary>
    ''' The exchange rate columns colFromCurrency, colToCurrency and colRate are created after this
    ''' view, with gleCurrencies and its view created between the first and second of them.
    ''' </summary>
    Private WithEvents GridViewExchangeRates As XtraGrid.Views.Grid.GridView
    Private WithEvents colFromCurrency As XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item, not a standalone control. It is an in-place editor that grid columns
    ''' share, so changing its settings changes every column that uses it.
    ''' </summary>
    Private WithEvents gleCurrencies As XtraEditors.Repository.RepositoryItemGridLookUpEdit
    ''' <summary>
    ''' Created straight after gleCurrencies and followed by GridColumn3 and GridColumn4; like the
    ''' other views here, it gets its own BeginInit.
    ''' </summary>
    Private WithEvents RepositoryItemGridLookUpEdit1View As XtraGrid.Views.Grid.GridView
    Private WithEvents GridColumn3 As XtraGrid.Columns.GridColumn
    Private WithEvents GridColumn4 As XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Like colFromCurrency, created as a GridColumn under the exchange rate view block.
    ''' </summary>
    Private WithEvents colToCurrency As XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Created right after colToCurrency and before GridColumn9.
    ''' </summary>
    Private WithEvents colRate As XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Declared alongside the exchange rate columns, after colFromCurrency, colToCurrency and
    ''' colRate.
    ''' </summary>
    Private WithEvents GridColumn9 As XtraGrid.Columns.GridColumn
    Private WithEvents PanelControl4 As XtraEditors.PanelControl
    ''' <summary>
    ''' The add, remove and make-default buttons sit together in PanelControl4 on the currencies
    ''' tab.
    ''' </summary>
    Private WithEvents btnAddNewCurrencyConversion As XtraEditors.SimpleButton
    ''' <summary>
    ''' Created right after the add button in PanelControl4's block.
    ''' </summary>
    Private WithEvents btnRemoveCurrencyConversion As XtraEditors.SimpleButton
    Private WithEvents btnMakeDefault As XtraEditors.SimpleButton
    ''' <summary>
    ''' A nested XtraTabControl created after tbAdvancedSettings; XtraTabPage3 and XtraTabPage4 are
    ''' created in its block.
    ''' </summary>
    Private WithEvents tabAdvancedSettings As XtraTab.XtraTabControl
    Private WithEvents XtraTabPage3 As XtraTab.XtraTabPage
    ''' <summary>
    ''' A RadioGroup, so its EditValue is the selected item's Value.
    ''' </summary>
    Private WithEvents radHP_PropertyChooserVisibility As XtraEditors.RadioGroup
    Private WithEvents LabelControl94 As XtraEditors.LabelControl
    ''' <summary>
    ''' The page and menu colours use ColorEdit, while the gallery colours further down use
    ''' ColorPickEdit. The two differ in type, so code that handles colours has to handle both.
    ''' </summary>
    Private WithEvents colHP_HeaderBGColor As XtraEditors.ColorEdit
    ''' <summary>
    ''' A TextEdit, so the height arrives as text and must be parsed before use as a number.
    ''' </summary>
    Private WithEvents txtHP_TopSpacerHeight As XtraEditors.TextEdit
    Private WithEvents LabelControl93 As XtraEditors.LabelControl
    Private WithEvents LabelControl90 As XtraEditors.LabelControl
    Private WithEvents colHP_SelectedPropertyBarBGColor As XtraEditors.ColorEdit
    Private WithEvents LabelControl91 As XtraEditors.LabelControl
    Private WithEvents colHP_InnerPageBGColor As XtraEditors.ColorEdit
    Private WithEvents LabelControl92 As XtraEditors.LabelControl
    Private WithEvents colHP_MainPageBGColor As XtraEditors.ColorEdit
    ''' <summary>
    ''' Created straight after colHP_MainPageBGColor and before the top-menu-on-top check.
    ''' </summary>
    Private WithEvents ckHideAllTopHeaders As XtraEditors.CheckEdit
    Private WithEvents LabelControl21 As XtraEditors.LabelControl
    Private WithEvents ckTopMenuOnTop As XtraEditors.CheckEdit
    Private WithEvents LabelControl35 As XtraEditors.LabelControl
    ''' <summary>
    ''' A RadioGroup like radHP_PropertyChooserVisibility, so the menu location is read from the
    ''' selected item's Value.
    ''' </summary>
    Private WithEvents radMenuLocation As XtraEditors.RadioGroup
    ''' <summary>
    ''' Page border width is a ComboBoxEdit, while the other widths and heights on this tab are
    ''' TextEdit, so its value is one of the listed items.
    ''' </summary>
    Private WithEvents cmbPageBorderWidth As XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' The left column, page, padding and content widths are all TextEdit, so each comes in as text
    ''' and needs converting and range checking by any caller.
    ''' </summary>
    Private WithEvents txtLeftColumnWidth As XtraEditors.TextEdit
    Private WithEvents LabelControl34 As XtraEditors.LabelControl
    ''' <summary>
    ''' Created in the advanced settings page block, between the left column width box and
    ''' LabelControl33.
    ''' </summary>
    Private WithEvents ckShowPoolHeatOnDatePicker As XtraEditors.CheckEdit
    Private WithEvents LabelControl33 As XtraEditors.LabelControl
    Private WithEvents LabelControl22 As XtraEditors.LabelControl
    ''' <summary>
    ''' Another ColorEdit, so its value is a Color like the header and page background colours.
    ''' </summary>
    Private WithEvents colHP_PageBorderColor As XtraEditors.ColorEdit
    ''' <summary>
    ''' A TextEdit like txtHP_TopSpacerHeight, so its height is text until converted.
    ''' </summary>
    Private WithEvents txtHP_MenuRowBGHeight As XtraEditors.TextEdit
    Private WithEvents txtPageWidth As XtraEditors.TextEdit
    Private WithEvents LabelControl32 As XtraEditors.LabelControl
    ''' <summary>
    ''' A RadioGroup; its EditValue is the Value of the chosen item.
    ''' </summary>
    Private WithEvents radDatePickerLocation As XtraEditors.RadioGroup
    Private WithEvents LabelControl31 As XtraEditors.LabelControl
    Private WithEvents txtLeftPaddingWidth As XtraEditors.TextEdit
    ''' <summary>
    ''' The selected, hover and normal menu text colours are three separate ColorEdit fields, each
    ''' with its own Properties BeginInit.
    ''' </summary>
    Private WithEvents colHP_MenuItemTextColorSelected As XtraEditors.ColorEdit
    Private WithEvents LabelControl26 As XtraEditors.LabelControl
    Private WithEvents LabelControl30 As XtraEditors.LabelControl
    Private WithEvents txtRightPaddingWidth As XtraEditors.TextEdit
    Private WithEvents colHP_MenuItemTextColorHover As XtraEditors.ColorEdit
    Private WithEvents LabelControl23 As XtraEditors.LabelControl
    Private WithEvents LabelControl29 As XtraEditors.LabelControl
    ''' <summary>
    ''' Created just before colHP_MenuItemTextColorNormal; txtContentWidthWarning is created a few
    ''' controls after it.
    ''' </summary>
    Private WithEvents txtMainContentWidth As XtraEditors.TextEdit
    Private WithEvents colHP_MenuItemTextColorNormal As XtraEditors.ColorEdit
    Private WithEvents LabelControl27 As XtraEditors.LabelControl
    Private WithEvents txtHP_MenuItemHeight As XtraEditors.TextEdit
    ''' <summary>
    ''' A LabelControl despite the txt prefix, so it shows text but takes no input.
    ''' </summary>
    Private WithEvents txtContentWidthWarning As XtraEditors.LabelControl
    Private WithEvents LabelControl28 As XtraEditors.LabelControl
    ''' <summary>
    ''' A tab control nested inside XtraTabPage4, holding XtraTabPage1 with txtHTML1 and
    ''' XtraTabPage2 with txtHTML2.
    ''' </summary>
    Private WithEvents tabLeftColumnHTML As XtraTab.XtraTabControl
    Private WithEvents XtraTabPage1 As XtraTab.XtraTabPage
    ''' <summary>
    ''' txtHTML1 and txtHTML2 are MemoEdit, each created right after its own tab page.
    ''' </summary>
    Private WithEvents txtHTML1 As XtraEditors.MemoEdit
    Private WithEvents XtraTabPage2 As XtraTab.XtraTabPage
    Private WithEvents txtHTML2 As XtraEditors.MemoEdit
    ''' <summary>
    ''' Created right after tbHeadHTML, just as txtBannerHTML follows tbBannerHTML.
    ''' </summary>
    Private WithEvents txtHeadHTML As XtraEditors.MemoEdit
    Private WithEvents txtBannerHTML As XtraEditors.MemoEdit
    ''' <summary>
    ''' Created right after tbTopImageHTML, whose name does not match this field's.
    ''' </summary>
    Private WithEvents txtTopPanelHTML As XtraEditors.MemoEdit
    ''' <summary>
    ''' Created right after tbFooterHTML.
    ''' </summary>
    Private WithEvents txtFooterHTML As XtraEditors.MemoEdit
    ''' <summary>
    ''' Created first in the tabGridRowHTML block, before the long-term and normal grid row memos.
    ''' </summary>
    Private WithEvents txtMapInfoBoxHTML As XtraEditors.MemoEdit
    Private WithEvents LabelControl126 As XtraEditors.LabelControl
    ''' <summary>
    ''' The long-term and normal grid row HTML are two separate MemoEdit fields created in the same
    ''' tab block.
    ''' </summary>
    Private WithEvents txtGridRowHTMLLongTerm As XtraEditors.MemoEdit
    Private WithEvents LabelControl120 As XtraEditors.LabelControl
    Private WithEvents txtGridRowHTML As XtraEditors.MemoEdit
    Private WithEvents LabelControl121 As XtraEditors.LabelControl
    ''' <summary>
    ''' Created right after tabCSSMenuHTML and followed by LabelControl58.
    ''' </summary>
    Private WithEvents txtCSSMenuHTML As XtraEditors.MemoEdit
    Private WithEvents LabelControl58 As XtraEditors.LabelControl
    ''' <summary>
    ''' Created right after tbSearchHTML, ahead of PanelControl7 and LabelControl97.
    ''' </summary>
    Private WithEvents txtSearchPageHTML As XtraEditors.MemoEdit
    Private WithEvents PanelControl7 As XtraEditors.PanelControl
    Private WithEvents LabelControl97 As XtraEditors.LabelControl
    ''' <summary>
    ''' A tab page field; it gets SuspendLayout only, and txtStaticBannerHTML and PanelControl8 are
    ''' created after it.
    ''' </summary>
    Private WithEvents tbStaticTopBanner As XtraTab.XtraTabPage
    ''' <summary>
    ''' A MemoEdit created first in the static banner block.
    ''' </summary>
    Private WithEvents txtStaticBannerHTML As XtraEditors.MemoEdit
    Private WithEvents PanelControl8 As XtraEditors.PanelControl
    ''' <summary>
    ''' MemoEdit1 and MemoExEdit1 keep their default names; use them as they stand.
    ''' </summary>
    Private WithEvents MemoEdit1 As XtraEditors.MemoEdit
    Private WithEvents LabelControl100 As XtraEditors.LabelControl
    Private WithEvents LabelControl99 As XtraEditors.LabelControl
    ''' <summary>
    ''' A MemoExEdit, which shows its text in a drop-down memo rather than in place, unlike
    ''' MemoEdit1.
    ''' </summary>
    Private WithEvents MemoExEdit1 As XtraEditors.MemoExEdit
    ''' <summary>
    ''' The last control created in the static banner block, right after MemoExEdit1.
    ''' </summary>
    Private WithEvents ckStaticBannerHTMLOnEveryPage As XtraEditors.CheckEdit
    Private WithEvents LabelControl98 As XtraEditors.LabelControl
    ''' <summary>
    ''' A tab page field whose block holds ckEnableTopLeftDatePicker and all the dp* position
    ''' editors.
    ''' </summary>
    Private WithEvents tabTopLeftDatePicker As XtraTab.XtraTabPage
    Private WithEvents LabelControl96 As XtraEditors.LabelControl
    ''' <summary>
    ''' Created first in the tabTopLeftDatePicker block, before the guest position spins.
    ''' </summary>
    Private WithEvents ckEnableTopLeftDatePicker As XtraEditors.CheckEdit
    ''' <summary>
    ''' SpinEdit Value is a Decimal, so X, Y and width read from any dp* spin need converting before
    ''' use as integer pixels.
    ''' </summary>
    Private WithEvents dpGuestsY As XtraEditors.SpinEdit
    Private WithEvents LabelControl95 As XtraEditors.LabelControl
    Private WithEvents dpGuestsX As XtraEditors.SpinEdit
    Private WithEvents dpGuestsWidth As XtraEditors.SpinEdit
    ''' <summary>
    ''' DatePickerXOffset and DatePickerYOffset are SpinEdits like the per-field dp*X, dp*Y and
    ''' dp*Width values, so each position is a number rather than free text.
    ''' </summary>
    Private WithEvents DatePickerYOffset As XtraEditors.SpinEdit
    Private WithEvents LabelControl52 As XtraEditors.LabelControl
    ''' <summary>
    ''' pnlDatePicker holds one panel for each search field: location, search, guests, beds,
    ''' departure and arrival. Each has matching dp*X, dp*Y and dp*Width spins and, for some
    ''' fields, a dp*Visible check.
    ''' </summary>
    Private WithEvents pnlDatePicker As XtraEditors.PanelControl
    ''' <summary>
    ''' The six field panels are each created just before a LabelControl, in the order location,
    ''' search, guests, beds, departure and arrival.
    ''' </summary>
    Private WithEvents pnlLocation As XtraEditors.PanelControl
    Private WithEvents LabelControl89 As XtraEditors.LabelControl
    Private WithEvents pnlSearch As XtraEditors.PanelControl
    Private WithEvents LabelControl44 As XtraEditors.LabelControl
    Private WithEvents pnlGuests As XtraEditors.PanelControl
    Private WithEvents LabelControl43 As XtraEditors.LabelControl
    Private WithEvents pnlBeds As XtraEditors.PanelControl
    Private WithEvents LabelControl42 As XtraEditors.LabelControl
    Private WithEvents pnlDepartureDate As XtraEditors.PanelControl
    Private WithEvents LabelControl41 As XtraEditors.LabelControl
    Private WithEvents pnlArrivalDate As XtraEditors.PanelControl
    Private WithEvents LabelControl40 As XtraEditors.LabelControl
    Private WithEvents LabelControl53 As XtraEditors.LabelControl
    Private WithEvents DatePickerXOffset As XtraEditors.SpinEdit
    Private WithEvents dpBedsWidth As XtraEditors.SpinEdit
    Private WithEvents LabelControl38 As XtraEditors.LabelControl
    Private WithEvents dpSearchX As XtraEditors.SpinEdit
    ''' <summary>
    ''' dpLocationVisible, dpBedsVisible and dpGuestsVisible are the only dp*Visible checks
    ''' declared.
    ''' </summary>
    Private WithEvents dpLocationVisible As XtraEditors.CheckEdit
    Private WithEvents dpBedsY As XtraEditors.SpinEdit
    ''' <summary>
    ''' A SpinEdit despite the txt prefix, as is txtDPHeight, so both give Decimal values, not text.
    ''' </summary>
    Private WithEvents txtDPWidth As XtraEditors.SpinEdit
    Private WithEvents dpSearchY As XtraEditors.SpinEdit
    Private WithEvents LabelControl75 As XtraEditors.LabelControl
    Private WithEvents dpBedsX As XtraEditors.SpinEdit
    Private WithEvents LabelControl39 As XtraEditors.LabelControl
    Private WithEvents dpSearchWidth As XtraEditors.SpinEdit
    Private WithEvents dpLocationWidth As XtraEditors.SpinEdit
    Private WithEvents LabelControl51 As XtraEditors.LabelControl
    Private WithEvents txtDPHeight As XtraEditors.SpinEdit
    Private WithEvents LabelControl54 As XtraEditors.LabelControl
    Private WithEvents dpLocationY As XtraEditors.SpinEdit
    Private WithEvents dpDepartureWidth As XtraEditors.SpinEdit
    Private WithEvents LabelControl45 As XtraEditors.LabelControl
    Private WithEvents LabelControl55 As XtraEditors.LabelControl
    Private WithEvents dpLocationX As XtraEditors.SpinEdit
    Private WithEvents dpDepartureY As XtraEditors.SpinEdit
    ''' <summary>
    ''' A TextEdit, so the background image path is free text; btnGetBackgroundImage is created
    ''' beside it.
    ''' </summary>
    Private WithEvents txtDPBGImage As XtraEditors.TextEdit
    Private WithEvents dpBedsVisible As XtraEditors.CheckEdit
    ''' <summary>
    ''' Created between dpBedsVisible and dpDepartureX.
    ''' </summary>
    Private WithEvents btnGetSearchImage As XtraEditors.SimpleButton
    Private WithEvents dpDepartureX As XtraEditors.SpinEdit
    Private WithEvents btnGetBackgroundImage As XtraEditors.SimpleButton
    Private WithEvents dpGuestsVisible As XtraEditors.CheckEdit
    ''' <summary>
    ''' A TextEdit like txtDPBGImage, holding the search image path as text.
    ''' </summary>
    Private WithEvents txtDPSearchImage As XtraEditors.TextEdit
    Private WithEvents LabelControl50 As XtraEditors.LabelControl
    Private WithEvents LabelControl46 As XtraEditors.LabelControl
    ''' <summary>
    ''' CheckEdit2, CheckEdit4 and CheckEdit5 keep their default names; use them as they stand.
    ''' </summary>
    Private WithEvents CheckEdit2 As XtraEditors.CheckEdit
    Private WithEvents LabelControl57 As XtraEditors.LabelControl
    Private WithEvents dpArrivalWidth As XtraEditors.SpinEdit
    Private WithEvents LabelControl47 As XtraEditors.LabelControl
    Private WithEvents CheckEdit4 As XtraEditors.CheckEdit
    Private WithEvents LabelControl48 As XtraEditors.LabelControl
    Private WithEvents dpArrivalY As XtraEditors.SpinEdit
    Private WithEvents LabelControl56 As XtraEditors.LabelControl
    Private WithEvents CheckEdit5 As XtraEditors.CheckEdit
    Private WithEvents LabelControl49 As XtraEditors.LabelControl
    Private WithEvents dpArrivalX As XtraEditors.SpinEdit
    ''' <summary>
    ''' A MemoExEdit, the last control created in the date picker tab block.
    ''' </summary>
    Private WithEvents dpHTML As XtraEditors.MemoExEdit
    Private WithEvents GroupControl2 As XtraEditors.GroupControl
    ''' <summary>
    ''' A MemoEdit created inside the GroupControl2 block.
    ''' </summary>
    Private WithEvents txtLocationDescription As XtraEditors.MemoEdit
    Private WithEvents GroupControl6 As XtraEditors.GroupControl
    ''' <summary>
    ''' A MemoEdit created inside the GroupControl6 block.
    ''' </summary>
    Private WithEvents txtLocationSummary As XtraEditors.MemoEdit
    Private WithEvents PanelControl5 As XtraEditors.PanelControl
    ''' <summary>
    ''' The grid, BSWebsiteLocationLists and GridViewWebLocations are created and put into BeginInit
    ''' in that order, as with the exchange rate grid.
    ''' </summary>
    Private WithEvents GridControlWebLocations As XtraGrid.GridControl
    ''' <summary>
    ''' Created with Me.components as its container, so it is disposed along with that container
    ''' when the panel is disposed.
    ''' </summary>
    Private WithEvents BSWebsiteLocationLists As BindingSource
    Private WithEvents GridViewWebLocations As XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' GridColumn14 and GridColumn15 are created with txt100 and RepositoryItemMemoExEdit1 between
    ''' them.
    ''' </summary>
    Private WithEvents GridColumn14 As XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item, so every grid column assigned it shares one set of editor settings.
    ''' </summary>
    Private WithEvents txt100 As XtraEditors.Repository.RepositoryItemTextEdit
    Private WithEvents GridColumn15 As XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item shared by any grid column that uses it, in the same way as txt100.
    ''' </summary>
    Private WithEvents RepositoryItemMemoExEdit1 As XtraEditors.Repository.RepositoryItemMemoExEdit
    Private WithEvents PanelControl6 As XtraEditors.PanelControl
    ''' <summary>
    ''' A CheckEdit despite having no ck prefix, so its EditValue is a check state, not a position.
    ''' </summary>
    Private WithEvents DatePickerAdvancedLocation As XtraEditors.CheckEdit
    ''' <summary>
    ''' Created after DatePickerAdvancedLocation, in PanelControl6's block.
    ''' </summary>
    Private WithEvents btnDeleteWebsiteLocation As XtraEditors.SimpleButton
    ''' <summary>
    ''' Created right before LocationSelector1 and gets both BeginInit and SuspendLayout.
    ''' </summary>
    Private WithEvents GroupControl1 As XtraEditors.GroupControl
    ''' <summary>
    ''' A LocationSelector control, created with its parameterless constructor in
    ''' InitializeComponent.
    ''' </summary>
    Private WithEvents LocationSelector1 As LocationSelector
    Private WithEvents GroupControl10 As XtraEditors.GroupControl
    ''' <summary>
    ''' ColorPickEdit, where the page colours use ColorEdit.
    ''' </summary>
    Private WithEvents colGalleryImageBGColor As XtraEditors.ColorPickEdit
    Private WithEvents LabelControl115 As XtraEditors.LabelControl
    ''' <summary>
    ''' The gallery RadioGroups each return the chosen item's Value as EditValue.
    ''' </summary>
    Private WithEvents radGalleryNavigationDirection As XtraEditors.RadioGroup
    Private WithEvents LabelControl110 As XtraEditors.LabelControl
    Private WithEvents radGalleryAnimationType As XtraEditors.RadioGroup
    Private WithEvents LabelControl105 As XtraEditors.LabelControl
    Private WithEvents GroupControl9 As XtraEditors.GroupControl
    ''' <summary>
    ''' Created first in the GroupControl9 block, before the three nav bar RadioGroups and the
    ''' spacing box.
    ''' </summary>
    Private WithEvents ckGalleryShowNavBar As XtraEditors.CheckEdit
    Private WithEvents radGalleryNavBarShowMode As XtraEditors.RadioGroup
    Private WithEvents LabelControl114 As XtraEditors.LabelControl
    Private WithEvents radGalleryNavBarPosition As XtraEditors.RadioGroup
    Private WithEvents LabelControl113 As XtraEditors.LabelControl
    Private WithEvents radGalleryNavBarMode As XtraEditors.RadioGroup
    Private WithEvents LabelControl112 As XtraEditors.LabelControl
    ''' <summary>
    ''' A TextEdit, so the nav bar spacing comes in as text.
    ''' </summary>
    Private WithEvents txtGalleryNavBarSpacing As XtraEditors.TextEdit
    Private WithEvents LabelControl111 As XtraEditors.LabelControl
    Private WithEvents GroupControl8 As XtraEditors.GroupControl
    Private WithEvents colGalleryBorderColor As XtraEditors.ColorPickEdit
    Private WithEvents LabelControl109 As XtraEditors.LabelControl
    ''' <summary>
    ''' A TextEdit, so the border width comes in as text, next to the ColorPickEdit for the border
    ''' colour.
    ''' </summary>
    Private WithEvents txtGalleryBorderWidth As XtraEditors.TextEdit
    Private WithEvents LabelControl108 As XtraEditors.LabelControl
    Private WithEvents GroupControl7 As XtraEditors.GroupControl
    ''' <summary>
    ''' Gallery height and width are TextEdit, so both need converting to numbers before use.
    ''' </summary>
    Private WithEvents txtGalleryHeight As XtraEditors.TextEdit
    Private WithEvents txtGalleryWidth As XtraEditors.TextEdit
    Private WithEvents LabelControl107 As XtraEditors.LabelControl
    Private WithEvents LabelControl106 As XtraEditors.LabelControl
    ''' <summary>
    ''' GroupControl16 to GroupControl21 are created after the other controls and have their
    ''' layout suspended with them, so their SuspendLayout calls come after BSNews and the
    ''' filter price editors.
    ''' </summary>
    Private WithEvents GroupControl16 As XtraEditors.GroupControl
    Private WithEvents GroupControl17 As XtraEditors.GroupControl
    Private WithEvents GroupControl18 As XtraEditors.GroupControl
    Private WithEvents GroupControl19 As XtraEditors.GroupControl
    Private WithEvents GroupControl20 As XtraEditors.GroupControl
    Private WithEvents GroupControl21 As XtraEditors.GroupControl
    ''' <summary>
    ''' GridColumn5 and GridColumn6 are created after BSNews and before the filter price labels.
    ''' </summary>
    Private WithEvents GridColumn5 As XtraGrid.Columns.GridColumn
    Private WithEvents GridColumn6 As XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' LabelControl128 and LabelControl129 are created just before the two filter price boxes.
    ''' </summary>
    Private WithEvents LabelControl128 As XtraEditors.LabelControl
    Private WithEvents LabelControl129 As XtraEditors.LabelControl
    ''' <summary>
    ''' Default minimum and maximum prices for the filter are TextEdit, so they arrive as text
    ''' and need converting before being used as numbers.
    ''' </summary>
    Private WithEvents txtFilterDefaultMinPrice As XtraEditors.TextEdit
    ''' <summary>
    ''' Created after txtFilterDefaultMinPrice, so both get BeginInit just after BSNews.
    ''' </summary>
    Private WithEvents txtFilterDefaultMaxPrice As XtraEditors.TextEdit

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.HP_ShowSelectedPropertyOnEveryPage = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_ShowSearchBarOnEveryPage = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_ShowGrid = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.HP_ShowAboutUsMenu = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlSEOMenus = New DevExpress.XtraEditors.PanelControl()
        Me.HP_ShowSiteMapMenu = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_ShowBlogMenu = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_Blog_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.HP_SiteMap_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.ckCustomMenu3_OpenInNewWindow = New DevExpress.XtraEditors.CheckEdit()
        Me.ckCustomMenu2_OpenInNewWindow = New DevExpress.XtraEditors.CheckEdit()
        Me.ckCustomMenu1_OpenInNewWindow = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_CustomMenu3_Link = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.HP_CustomMenu2_Link = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.HP_CustomMenu1_Link = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.HP_ShowCustomMenu3 = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_CustomMenu3_Label = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_ShowCustomMenu2 = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_CustomMenu2_Label = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_ShowCustomMenu1 = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_CustomMenu1_Label = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_ShowProperties_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.HP_ShowPropertiesMenu = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_QuoteBook_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.HP_ShowGalleryMenu = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_Overview_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.HP_ShowDetailsMenu = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_Contact_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_Details_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.HP_ShowOverviewMenu = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_OurServices_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.HP_ShowTestimonialsMenu = New DevExpress.XtraEditors.CheckEdit()
        Me.HP_Testimonials_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_Rates_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_Gallery_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_Availability_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_HomePage_ButtonLabel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.File1 = New System.Windows.Forms.OpenFileDialog()
        Me.tabGeneralSettings = New DevExpress.XtraTab.XtraTabControl()
        Me.tbPropertySearchGrid = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.radSearchGridKeyLocation = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.HP_NumProperties = New DevExpress.XtraEditors.SpinEdit()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.txtEmail_MailingListSignup = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEnquiriesEmail = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GroupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl125 = New DevExpress.XtraEditors.LabelControl()
        Me.ckOnlineBookerPayByCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.txtOnlineBookerPayByCCPercent = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl116 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl117 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlPayByCheck = New DevExpress.XtraEditors.PanelControl()
        Me.txtOnlineBookerPayByCardText = New DevExpress.XtraEditors.TextEdit()
        Me.txtOnlineBookerPayByCheckText = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl123 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl122 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOnlineBookerPayByCheckConfirmationText = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl119 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.ckOnlineBookerOverridePaymentText = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlDefaultPaymentText = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl104 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl86 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl88 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl103 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl102 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl101 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl81 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl78 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOnlineBookerOverridePaymentTextGuestBooking = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.ckOnlineBookerOverrideGuestEmail = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlEmailTemplate = New DevExpress.XtraEditors.PanelControl()
        Me.gleOnlineBookerOverrideGuestEmailTemplate = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView12 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl76 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl87 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaypalEmailAddress = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.ckOnlineBookerShowCouponCode = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl118 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOnlineBookerRequirementsUserText = New DevExpress.XtraEditors.MemoEdit()
        Me.tbLogon = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl85 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlUsername = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl84 = New DevExpress.XtraEditors.LabelControl()
        Me.txtWebsitePassword = New DevExpress.XtraEditors.TextEdit()
        Me.txtWebsiteUsername = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me.ckRequireLogonToWebsite = New DevExpress.XtraEditors.CheckEdit()
        Me.tbFeaturedProperties = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtFeaturedPropertyHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl69 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.btnClearFP6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClearFP5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClearFP4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClearFP3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClearFP2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClearFP1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl66 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.gleFeaturedProperty2 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.gleFeaturedProperty3 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.gleFeaturedProperty4 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.gleFeaturedProperty5 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.gleFeaturedProperty6 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.gleFeaturedProperty1 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tbCurrencies = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.ckHP_ShowCurrencyDropdown = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.gleBaseCurrency = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GridExchangeRates = New DevExpress.XtraGrid.GridControl()
        Me.BSExchangeRate = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewExchangeRates = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFromCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleCurrencies = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colToCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddNewCurrencyConversion = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRemoveCurrencyConversion = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMakeDefault = New DevExpress.XtraEditors.SimpleButton()
        Me.tbTopMenuSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.tbAdvancedSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.tabAdvancedSettings = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.radHP_PropertyChooserVisibility = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl94 = New DevExpress.XtraEditors.LabelControl()
        Me.colHP_HeaderBGColor = New DevExpress.XtraEditors.ColorEdit()
        Me.txtHP_TopSpacerHeight = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl93 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl90 = New DevExpress.XtraEditors.LabelControl()
        Me.colHP_SelectedPropertyBarBGColor = New DevExpress.XtraEditors.ColorEdit()
        Me.LabelControl91 = New DevExpress.XtraEditors.LabelControl()
        Me.colHP_InnerPageBGColor = New DevExpress.XtraEditors.ColorEdit()
        Me.LabelControl92 = New DevExpress.XtraEditors.LabelControl()
        Me.colHP_MainPageBGColor = New DevExpress.XtraEditors.ColorEdit()
        Me.ckHideAllTopHeaders = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.ckTopMenuOnTop = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.radMenuLocation = New DevExpress.XtraEditors.RadioGroup()
        Me.cmbPageBorderWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtLeftColumnWidth = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.ckShowPoolHeatOnDatePicker = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.colHP_PageBorderColor = New DevExpress.XtraEditors.ColorEdit()
        Me.txtHP_MenuRowBGHeight = New DevExpress.XtraEditors.TextEdit()
        Me.txtPageWidth = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.radDatePickerLocation = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLeftPaddingWidth = New DevExpress.XtraEditors.TextEdit()
        Me.colHP_MenuItemTextColorSelected = New DevExpress.XtraEditors.ColorEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRightPaddingWidth = New DevExpress.XtraEditors.TextEdit()
        Me.colHP_MenuItemTextColorHover = New DevExpress.XtraEditors.ColorEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMainContentWidth = New DevExpress.XtraEditors.TextEdit()
        Me.colHP_MenuItemTextColorNormal = New DevExpress.XtraEditors.ColorEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHP_MenuItemHeight = New DevExpress.XtraEditors.TextEdit()
        Me.txtContentWidthWarning = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.tabLeftColumnHTML = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.txtHTML1 = New DevExpress.XtraEditors.MemoEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.txtHTML2 = New DevExpress.XtraEditors.MemoEdit()
        Me.tbHeadHTML = New DevExpress.XtraTab.XtraTabPage()
        Me.txtHeadHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.tbBannerHTML = New DevExpress.XtraTab.XtraTabPage()
        Me.txtBannerHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.tbTopImageHTML = New DevExpress.XtraTab.XtraTabPage()
        Me.txtTopPanelHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.tbFooterHTML = New DevExpress.XtraTab.XtraTabPage()
        Me.txtFooterHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.tabGridRowHTML = New DevExpress.XtraTab.XtraTabPage()
        Me.txtMapInfoBoxHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl126 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGridRowHTMLLongTerm = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl120 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGridRowHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl121 = New DevExpress.XtraEditors.LabelControl()
        Me.tabCSSMenuHTML = New DevExpress.XtraTab.XtraTabPage()
        Me.txtCSSMenuHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.tbSearchHTML = New DevExpress.XtraTab.XtraTabPage()
        Me.txtSearchPageHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl97 = New DevExpress.XtraEditors.LabelControl()
        Me.tbStaticTopBanner = New DevExpress.XtraTab.XtraTabPage()
        Me.txtStaticBannerHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl100 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl99 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoExEdit1 = New DevExpress.XtraEditors.MemoExEdit()
        Me.ckStaticBannerHTMLOnEveryPage = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl98 = New DevExpress.XtraEditors.LabelControl()
        Me.tabTopLeftDatePicker = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl96 = New DevExpress.XtraEditors.LabelControl()
        Me.ckEnableTopLeftDatePicker = New DevExpress.XtraEditors.CheckEdit()
        Me.dpGuestsY = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl95 = New DevExpress.XtraEditors.LabelControl()
        Me.dpGuestsX = New DevExpress.XtraEditors.SpinEdit()
        Me.dpGuestsWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.DatePickerYOffset = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlDatePicker = New DevExpress.XtraEditors.PanelControl()
        Me.pnlLocation = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl89 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlSearch = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlGuests = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlBeds = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlDepartureDate = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlArrivalDate = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.DatePickerXOffset = New DevExpress.XtraEditors.SpinEdit()
        Me.dpBedsWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.dpSearchX = New DevExpress.XtraEditors.SpinEdit()
        Me.dpLocationVisible = New DevExpress.XtraEditors.CheckEdit()
        Me.dpBedsY = New DevExpress.XtraEditors.SpinEdit()
        Me.txtDPWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.dpSearchY = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me.dpBedsX = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.dpSearchWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.dpLocationWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDPHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.dpLocationY = New DevExpress.XtraEditors.SpinEdit()
        Me.dpDepartureWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.dpLocationX = New DevExpress.XtraEditors.SpinEdit()
        Me.dpDepartureY = New DevExpress.XtraEditors.SpinEdit()
        Me.txtDPBGImage = New DevExpress.XtraEditors.TextEdit()
        Me.dpBedsVisible = New DevExpress.XtraEditors.CheckEdit()
        Me.btnGetSearchImage = New DevExpress.XtraEditors.SimpleButton()
        Me.dpDepartureX = New DevExpress.XtraEditors.SpinEdit()
        Me.btnGetBackgroundImage = New DevExpress.XtraEditors.SimpleButton()
        Me.dpGuestsVisible = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDPSearchImage = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.dpArrivalWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.dpArrivalY = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.dpArrivalX = New DevExpress.XtraEditors.SpinEdit()
        Me.dpHTML = New DevExpress.XtraEditors.MemoExEdit()
        Me.tbLocations = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtLocationDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.txtLocationSummary = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControlWebLocations = New DevExpress.XtraGrid.GridControl()
        Me.BSWebsiteLocationLists = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewWebLocations = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt100 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.DatePickerAdvancedLocation = New DevExpress.XtraEditors.CheckEdit()
        Me.btnDeleteWebsiteLocation = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LocationSelector1 = New LocationSelector()
        Me.tbGallery = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.colGalleryImageBGColor = New DevExpress.XtraEditors.ColorPickEdit()
        Me.LabelControl115 = New DevExpress.XtraEditors.LabelControl()
        Me.radGalleryNavigationDirection = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl110 = New DevExpress.XtraEditors.LabelControl()
        Me.radGalleryAnimationType = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl105 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.ckGalleryShowNavBar = New DevExpress.XtraEditors.CheckEdit()
        Me.radGalleryNavBarShowMode = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl114 = New DevExpress.XtraEditors.LabelControl()
        Me.radGalleryNavBarPosition = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl113 = New DevExpress.XtraEditors.LabelControl()
        Me.radGalleryNavBarMode = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl112 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGalleryNavBarSpacing = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl111 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.colGalleryBorderColor = New DevExpress.XtraEditors.ColorPickEdit()
        Me.LabelControl109 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGalleryBorderWidth = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl108 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.txtGalleryHeight = New DevExpress.XtraEditors.TextEdit()
        Me.txtGalleryWidth = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl107 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl106 = New DevExpress.XtraEditors.LabelControl()
        Me.BSNews = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl128 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl129 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFilterDefaultMinPrice = New DevExpress.XtraEditors.TextEdit()
        Me.txtFilterDefaultMaxPrice = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl17 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl18 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl19 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl20 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl21 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.HP_ShowSelectedPropertyOnEveryPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowSearchBarOnEveryPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowGrid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.HP_ShowAboutUsMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSEOMenus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSEOMenus.SuspendLayout()
        CType(Me.HP_ShowSiteMapMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowBlogMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_Blog_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_SiteMap_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCustomMenu3_OpenInNewWindow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCustomMenu2_OpenInNewWindow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCustomMenu1_OpenInNewWindow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_CustomMenu3_Link.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_CustomMenu2_Link.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_CustomMenu1_Link.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowCustomMenu3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_CustomMenu3_Label.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowCustomMenu2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_CustomMenu2_Label.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowCustomMenu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_CustomMenu1_Label.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowProperties_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowPropertiesMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_QuoteBook_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowGalleryMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_Overview_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowDetailsMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_Contact_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_Details_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowOverviewMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_OurServices_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_ShowTestimonialsMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_Testimonials_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_Rates_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_Gallery_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_Availability_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_HomePage_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.tabGeneralSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGeneralSettings.SuspendLayout()
        Me.tbPropertySearchGrid.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.radSearchGridKeyLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HP_NumProperties.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        CType(Me.txtEmail_MailingListSignup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnquiriesEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage7.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl15.SuspendLayout()
        CType(Me.ckOnlineBookerPayByCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnlineBookerPayByCCPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPayByCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPayByCheck.SuspendLayout()
        CType(Me.txtOnlineBookerPayByCardText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnlineBookerPayByCheckText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnlineBookerPayByCheckConfirmationText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl14.SuspendLayout()
        CType(Me.ckOnlineBookerOverridePaymentText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDefaultPaymentText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDefaultPaymentText.SuspendLayout()
        CType(Me.txtOnlineBookerOverridePaymentTextGuestBooking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl13.SuspendLayout()
        CType(Me.ckOnlineBookerOverrideGuestEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlEmailTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEmailTemplate.SuspendLayout()
        CType(Me.gleOnlineBookerOverrideGuestEmailTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        CType(Me.txtPaypalEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl11.SuspendLayout()
        CType(Me.ckOnlineBookerShowCouponCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnlineBookerRequirementsUserText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbLogon.SuspendLayout()
        CType(Me.pnlUsername, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUsername.SuspendLayout()
        CType(Me.txtWebsitePassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebsiteUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRequireLogonToWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbFeaturedProperties.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtFeaturedPropertyHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.gleFeaturedProperty2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleFeaturedProperty3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleFeaturedProperty4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleFeaturedProperty5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleFeaturedProperty6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleFeaturedProperty1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbCurrencies.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.ckHP_ShowCurrencyDropdown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleBaseCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GridExchangeRates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSExchangeRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewExchangeRates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleCurrencies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.tbTopMenuSettings.SuspendLayout()
        Me.tbAdvancedSettings.SuspendLayout()
        CType(Me.tabAdvancedSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAdvancedSettings.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.radHP_PropertyChooserVisibility.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colHP_HeaderBGColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHP_TopSpacerHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colHP_SelectedPropertyBarBGColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colHP_InnerPageBGColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colHP_MainPageBGColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckHideAllTopHeaders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTopMenuOnTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radMenuLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPageBorderWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLeftColumnWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowPoolHeatOnDatePicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colHP_PageBorderColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHP_MenuRowBGHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDatePickerLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLeftPaddingWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colHP_MenuItemTextColorSelected.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRightPaddingWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colHP_MenuItemTextColorHover.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMainContentWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colHP_MenuItemTextColorNormal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHP_MenuItemHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.tabLeftColumnHTML, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLeftColumnHTML.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.txtHTML1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.txtHTML2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbHeadHTML.SuspendLayout()
        CType(Me.txtHeadHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbBannerHTML.SuspendLayout()
        CType(Me.txtBannerHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbTopImageHTML.SuspendLayout()
        CType(Me.txtTopPanelHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbFooterHTML.SuspendLayout()
        CType(Me.txtFooterHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGridRowHTML.SuspendLayout()
        CType(Me.txtMapInfoBoxHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGridRowHTMLLongTerm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGridRowHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCSSMenuHTML.SuspendLayout()
        CType(Me.txtCSSMenuHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSearchHTML.SuspendLayout()
        CType(Me.txtSearchPageHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        Me.tbStaticTopBanner.SuspendLayout()
        CType(Me.txtStaticBannerHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoExEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStaticBannerHTMLOnEveryPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTopLeftDatePicker.SuspendLayout()
        CType(Me.ckEnableTopLeftDatePicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpGuestsY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpGuestsX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpGuestsWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatePickerYOffset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDatePicker.SuspendLayout()
        CType(Me.pnlLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLocation.SuspendLayout()
        CType(Me.pnlSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearch.SuspendLayout()
        CType(Me.pnlGuests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGuests.SuspendLayout()
        CType(Me.pnlBeds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBeds.SuspendLayout()
        CType(Me.pnlDepartureDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDepartureDate.SuspendLayout()
        CType(Me.pnlArrivalDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlArrivalDate.SuspendLayout()
        CType(Me.DatePickerXOffset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpBedsWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpSearchX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpLocationVisible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpBedsY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDPWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpSearchY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpBedsX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpSearchWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpLocationWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDPHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpLocationY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpDepartureWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpLocationX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpDepartureY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDPBGImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpBedsVisible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpDepartureX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpGuestsVisible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDPSearchImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpArrivalWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpArrivalY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpArrivalX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dpHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbLocations.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtLocationDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtLocationSummary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.GridControlWebLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSWebsiteLocationLists, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewWebLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.DatePickerAdvancedLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.tbGallery.SuspendLayout()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl10.SuspendLayout()
        CType(Me.colGalleryImageBGColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radGalleryNavigationDirection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radGalleryAnimationType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.ckGalleryShowNavBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radGalleryNavBarShowMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radGalleryNavBarPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radGalleryNavBarMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGalleryNavBarSpacing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.colGalleryBorderColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGalleryBorderWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.txtGalleryHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGalleryWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSNews, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFilterDefaultMinPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFilterDefaultMaxPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl16.SuspendLayout()
        CType(Me.GroupControl17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl17.SuspendLayout()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl18.SuspendLayout()
        CType(Me.GroupControl19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl19.SuspendLayout()
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl20.SuspendLayout()
        CType(Me.GroupControl21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl21.SuspendLayout()
        Me.SuspendLayout()
        '
        'HP_ShowSelectedPropertyOnEveryPage
        '
        Me.HP_ShowSelectedPropertyOnEveryPage.EditValue = -1
        Me.HP_ShowSelectedPropertyOnEveryPage.Location = New System.Drawing.Point(24, 141)
        Me.HP_ShowSelectedPropertyOnEveryPage.Name = "HP_ShowSelectedPropertyOnEveryPage"
        Me.HP_ShowSelectedPropertyOnEveryPage.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_ShowSelectedPropertyOnEveryPage.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.HP_ShowSelectedPropertyOnEveryPage.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.HP_ShowSelectedPropertyOnEveryPage.Properties.AutoHeight = False
        Me.HP_ShowSelectedPropertyOnEveryPage.Properties.Caption = "Show 'Selected Property' on every page?"
        Me.HP_ShowSelectedPropertyOnEveryPage.Properties.ValueChecked = -1
        Me.HP_ShowSelectedPropertyOnEveryPage.Properties.ValueUnchecked = 0
        Me.HP_ShowSelectedPropertyOnEveryPage.Size = New System.Drawing.Size(283, 23)
        Me.HP_ShowSelectedPropertyOnEveryPage.TabIndex = 3
        '
        'HP_ShowSearchBarOnEveryPage
        '
        Me.HP_ShowSearchBarOnEveryPage.EditValue = -1
        Me.HP_ShowSearchBarOnEveryPage.Location = New System.Drawing.Point(24, 112)
        Me.HP_ShowSearchBarOnEveryPage.Name = "HP_ShowSearchBarOnEveryPage"
        Me.HP_ShowSearchBarOnEveryPage.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_ShowSearchBarOnEveryPage.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.HP_ShowSearchBarOnEveryPage.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.HP_ShowSearchBarOnEveryPage.Properties.AutoHeight = False
        Me.HP_ShowSearchBarOnEveryPage.Properties.Caption = "Show Search Bar on every page?"
        Me.HP_ShowSearchBarOnEveryPage.Properties.ValueChecked = -1
        Me.HP_ShowSearchBarOnEveryPage.Properties.ValueUnchecked = 0
        Me.HP_ShowSearchBarOnEveryPage.Size = New System.Drawing.Size(283, 23)
        Me.HP_ShowSearchBarOnEveryPage.TabIndex = 2
        '
        'HP_ShowGrid
        '
        Me.HP_ShowGrid.EditValue = -1
        Me.HP_ShowGrid.Location = New System.Drawing.Point(24, 61)
        Me.HP_ShowGrid.Name = "HP_ShowGrid"
        Me.HP_ShowGrid.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_ShowGrid.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.HP_ShowGrid.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.HP_ShowGrid.Properties.AutoHeight = False
        Me.HP_ShowGrid.Properties.Caption = "Show 'Property Search' grid on website home page? (not recommended)"
        Me.HP_ShowGrid.Properties.ValueChecked = -1
        Me.HP_ShowGrid.Properties.ValueUnchecked = 0
        Me.HP_ShowGrid.Size = New System.Drawing.Size(391, 23)
        Me.HP_ShowGrid.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(26, 93)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(307, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Number of properties to show on Property Search Grid per page"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.HP_ShowAboutUsMenu)
        Me.XtraScrollableControl1.Controls.Add(Me.pnlSEOMenus)
        Me.XtraScrollableControl1.Controls.Add(Me.ckCustomMenu3_OpenInNewWindow)
        Me.XtraScrollableControl1.Controls.Add(Me.ckCustomMenu2_OpenInNewWindow)
        Me.XtraScrollableControl1.Controls.Add(Me.ckCustomMenu1_OpenInNewWindow)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_CustomMenu3_Link)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_CustomMenu2_Link)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_CustomMenu1_Link)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_ShowCustomMenu3)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_CustomMenu3_Label)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl19)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_ShowCustomMenu2)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub
End Class
