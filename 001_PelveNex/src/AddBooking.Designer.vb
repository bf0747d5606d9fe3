<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddBooking
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddBooking))
        Me.grpAddBooking = New DevExpress.XtraEditors.GroupControl()
        Me.lblAOACategory = New DevExpress.XtraEditors.LabelControl()
        Me.gleAOACategory = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSAOACategories = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAOADescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAOARank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblTentitiveBooking = New DevExpress.XtraEditors.LabelControl()
        Me.dteTentitiveBooking = New DevExpress.XtraEditors.DateEdit()
        Me.ckAddAsTentitiveBooking = New DevExpress.XtraEditors.CheckEdit()
        Me.gleSupersiteAgent = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblQuoteAsSupersiteAgent = New DevExpress.XtraEditors.LabelControl()
        Me.ckAddPoolHeat = New DevExpress.XtraEditors.CheckEdit()
        Me.ckBlackoutDates = New DevExpress.XtraEditors.CheckEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAddGuestName = New DevExpress.XtraEditors.TextEdit()
        Me.btnAddNewBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAddBookingError = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancelAddBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtDepart = New DevExpress.XtraEditors.DateEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtArrive = New DevExpress.XtraEditors.DateEdit()
        Me.lblAddBookingNights = New System.Windows.Forms.Label()
        Me.ckAddOwnerBooking = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.grpAddBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAddBooking.SuspendLayout()
        CType(Me.gleAOACategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAOACategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTentitiveBooking.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTentitiveBooking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAddAsTentitiveBooking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleSupersiteAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAddPoolHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBlackoutDates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddGuestName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDepart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDepart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtArrive.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtArrive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAddOwnerBooking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpAddBooking
        '
        Me.grpAddBooking.CaptionImage = My.Resources.Resources.navBookings16
        Me.grpAddBooking.Controls.Add(Me.lblAOACategory)
        Me.grpAddBooking.Controls.Add(Me.gleAOACategory)
        Me.grpAddBooking.Controls.Add(Me.lblTentitiveBooking)
        Me.grpAddBooking.Controls.Add(Me.dteTentitiveBooking)
        Me.grpAddBooking.Controls.Add(Me.ckAddAsTentitiveBooking)
        Me.grpAddBooking.Controls.Add(Me.gleSupersiteAgent)
        Me.grpAddBooking.Controls.Add(Me.lblQuoteAsSupersiteAgent)
        Me.grpAddBooking.Controls.Add(Me.ckAddPoolHeat)
        Me.grpAddBooking.Controls.Add(Me.ckBlackoutDates)
        Me.grpAddBooking.Controls.Add(Me.Label5)
        Me.grpAddBooking.Controls.Add(Me.txtAddGuestName)
        Me.grpAddBooking.Controls.Add(Me.btnAddNewBooking)
        Me.grpAddBooking.Controls.Add(Me.lblAddBookingError)
        Me.grpAddBooking.Controls.Add(Me.btnCancelAddBooking)
        Me.grpAddBooking.Controls.Add(Me.Label2)
        Me.grpAddBooking.Controls.Add(Me.dtDepart)
        Me.grpAddBooking.Controls.Add(Me.Label3)
        Me.grpAddBooking.Controls.Add(Me.dtArrive)
        Me.grpAddBooking.Controls.Add(Me.lblAddBookingNights)
        Me.grpAddBooking.Controls.Add(Me.ckAddOwnerBooking)
        Me.grpAddBooking.Location = New System.Drawing.Point(12, 14)
        Me.grpAddBooking.Name = "grpAddBooking"
        Me.grpAddBooking.Size = New System.Drawing.Size(954, 125)
        Me.grpAddBooking.TabIndex = 29
        Me.grpAddBooking.Text = "Create New Booking"
        '
        'lblAOACategory
        '
        Me.lblAOACategory.Location = New System.Drawing.Point(765, 34)
        Me.lblAOACategory.Name = "lblAOACategory"
        Me.lblAOACategory.Size = New System.Drawing.Size(70, 13)
        Me.lblAOACategory.TabIndex = 78
        Me.lblAOACategory.Text = "AOA Category"
        Me.lblAOACategory.Visible = False
        '
        'gleAOACategory
        '
        Me.gleAOACategory.EditValue = 0
        Me.gleAOACategory.Location = New System.Drawing.Point(765, 53)
        Me.gleAOACategory.Name = "gleAOACategory"
        Me.gleAOACategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleAOACategory.Properties.DataSource = Me.BSAOACategories
        Me.gleAOACategory.Properties.DisplayMember = "Description"
        Me.gleAOACategory.Properties.NullText = ""
        Me.gleAOACategory.Properties.ValueMember = "ID"
        Me.gleAOACategory.Properties.View = Me.GridView1
        Me.gleAOACategory.Size = New System.Drawing.Size(184, 20)
        Me.gleAOACategory.TabIndex = 77
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAOADescription, Me.colAOARank, Me.GridColumn1})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colAOARank, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colAOADescription
        '
        Me.colAOADescription.Caption = "Description"
        Me.colAOADescription.FieldName = "Description"
        Me.colAOADescription.Name = "colAOADescription"
        Me.colAOADescription.Visible = True
        Me.colAOADescription.VisibleIndex = 0
        '
        'colAOARank
        '
        Me.colAOARank.Caption = "Rank"
        Me.colAOARank.FieldName = "Rank"
        Me.colAOARank.Name = "colAOARank"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "ID"
        Me.GridColumn1.FieldName = "ID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'lblTentitiveBooking
        '
        Me.lblTentitiveBooking.Location = New System.Drawing.Point(573, 56)
        Me.lblTentitiveBooking.Name = "lblTentitiveBooking"
        Me.lblTentitiveBooking.Size = New System.Drawing.Size(56, 13)
        Me.lblTentitiveBooking.TabIndex = 76
        Me.lblTentitiveBooking.Text = "Expiry Date"
        '
        'dteTentitiveBooking
        '
        Me.dteTentitiveBooking.EditValue = Nothing
        Me.dteTentitiveBooking.Enabled = False
        Me.dteTentitiveBooking.Location = New System.Drawing.Point(650, 53)
        Me.dteTentitiveBooking.Name = "dteTentitiveBooking"
        Me.dteTentitiveBooking.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteTentitiveBooking.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTentitiveBooking.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTentitiveBooking.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteTentitiveBooking.Size = New System.Drawing.Size(109, 20)
        Me.dteTentitiveBooking.TabIndex = 75
        '
        'ckAddAsTentitiveBooking
        '
        Me.ckAddAsTentitiveBooking.Location = New System.Drawing.Point(571, 28)
        Me.ckAddAsTentitiveBooking.Name = "ckAddAsTentitiveBooking"
        Me.ckAddAsTentitiveBooking.Properties.Caption = "Tentative Booking"
        Me.ckAddAsTentitiveBooking.Size = New System.Drawing.Size(117, 19)
        Me.ckAddAsTentitiveBooking.TabIndex = 74
        '
        'gleSupersiteAgent
        '
        Me.gleSupersiteAgent.Location = New System.Drawing.Point(571, 95)
        Me.gleSupersiteAgent.Name = "gleSupersiteAgent"
        Me.gleSupersiteAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleSupersiteAgent.Properties.DisplayMember = "Company"
        Me.gleSupersiteAgent.Properties.NullText = " Unspecified"
        Me.gleSupersiteAgent.Properties.ValueMember = "ID"
        Me.gleSupersiteAgent.Properties.View = Me.GridLookUpEdit1View
        Me.gleSupersiteAgent.Size = New System.Drawing.Size(188, 20)
        ToolTipTitleItem5.Text = "Quote As"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Use this to quote rates for your chosen Agent. Any markup set by the agent will be" & _
    " applied to the rates (unless you over-ride the rate set below)"
        SuperToolTip2.Items.Add(ToolTipTitleItem5)
        SuperToolTip2.Items.Add(ToolTipItem5)
        Me.gleSupersiteAgent.SuperTip = SuperToolTip2
        Me.gleSupersiteAgent.TabIndex = 73
        Me.gleSupersiteAgent.Visible = False
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Company"
        Me.GridColumn3.FieldName = "Company"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'lblQuoteAsSupersiteAgent
        '
        Me.lblQuoteAsSupersiteAgent.Location = New System.Drawing.Point(571, 80)
        Me.lblQuoteAsSupersiteAgent.Name = "lblQuoteAsSupersiteAgent"
        Me.lblQuoteAsSupersiteAgent.Size = New System.Drawing.Size(117, 13)
        Me.lblQuoteAsSupersiteAgent.TabIndex = 72
        Me.lblQuoteAsSupersiteAgent.Text = "Book as Supersite Agent"
        Me.lblQuoteAsSupersiteAgent.Visible = False
        '
        'ckAddPoolHeat
        '
        Me.ckAddPoolHeat.EditValue = 0
        Me.ckAddPoolHeat.Location = New System.Drawing.Point(368, 62)
        Me.ckAddPoolHeat.Name = "ckAddPoolHeat"
        Me.ckAddPoolHeat.Properties.Caption = "Pool Heat"
        Me.ckAddPoolHeat.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckAddPoolHeat.Properties.ValueChecked = -1
        Me.ckAddPoolHeat.Properties.ValueUnchecked = 0
        Me.ckAddPoolHeat.Size = New System.Drawing.Size(75, 19)
        Me.ckAddPoolHeat.TabIndex = 49
        '
        'ckBlackoutDates
        '
        Me.ckBlackoutDates.Location = New System.Drawing.Point(5, 96)
        Me.ckBlackoutDates.Name = "ckBlackoutDates"
        Me.ckBlackoutDates.Properties.Caption = "Add as Blackout dates? (no clean will be assigned)"
        Me.ckBlackoutDates.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckBlackoutDates.Size = New System.Drawing.Size(299, 19)
        Me.ckBlackoutDates.TabIndex = 71
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Arrival Date"
        '
        'txtAddGuestName
        '
        Me.txtAddGuestName.Location = New System.Drawing.Point(76, 61)
        Me.txtAddGuestName.Name = "txtAddGuestName"
        Me.txtAddGuestName.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtAddGuestName.Properties.MaxLength = 100
        Me.txtAddGuestName.Properties.NullValuePrompt = "Enter Lead Guest Name"
        Me.txtAddGuestName.Properties.ValidateOnEnterKey = True
        Me.txtAddGuestName.Size = New System.Drawing.Size(241, 20)
        Me.txtAddGuestName.TabIndex = 70
        '
        'btnAddNewBooking
        '
        Me.btnAddNewBooking.Image = My.Resources.Resources.navAddBooking16
        Me.btnAddNewBooking.Location = New System.Drawing.Point(481, 94)
        Me.btnAddNewBooking.Name = "btnAddNewBooking"
        Me.btnAddNewBooking.Size = New System.Drawing.Size(67, 21)
        Me.btnAddNewBooking.TabIndex = 2
        Me.btnAddNewBooking.Text = "Add..."
        '
        'lblAddBookingError
        '
        Me.lblAddBookingError.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAddBookingError.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblAddBookingError.Location = New System.Drawing.Point(76, 47)
        Me.lblAddBookingError.Name = "lblAddBookingError"
        Me.lblAddBookingError.Size = New System.Drawing.Size(55, 13)
        Me.lblAddBookingError.TabIndex = 69
        Me.lblAddBookingError.Text = "Error text"
        '
        'btnCancelAddBooking
        '
        Me.btnCancelAddBooking.Image = CType(resources.GetObject("btnCancelAddBooking.Image"), System.Drawing.Image)
        Me.btnCancelAddBooking.Location = New System.Drawing.Point(481, 64)
        Me.btnCancelAddBooking.Name = "btnCancelAddBooking"
        Me.btnCancelAddBooking.Size = New System.Drawing.Size(67, 21)
        Me.btnCancelAddBooking.TabIndex = 1
        Me.btnCancelAddBooking.Text = "Cancel"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(240, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Departure Date"
        '
        'dtDepart
        '
        Me.dtDepart.EditValue = Nothing
        Me.dtDepart.Location = New System.Drawing.Point(332, 27)
        Me.dtDepart.Name = "dtDepart"
        Me.dtDepart.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtDepart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDepart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDepart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtDepart.Size = New System.Drawing.Size(141, 20)
        Me.dtDepart.TabIndex = 65
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Name"
        '
        'dtArrive
        '
        Me.dtArrive.EditValue = Nothing
        Me.dtArrive.Location = New System.Drawing.Point(76, 27)
        Me.dtArrive.Name = "dtArrive"
        Me.dtArrive.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtArrive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtArrive.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtArrive.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtArrive.Properties.ValidateOnEnterKey = True
        Me.dtArrive.Size = New System.Drawing.Size(140, 20)
        Me.dtArrive.TabIndex = 64
        '
        'lblAddBookingNights
        '
        Me.lblAddBookingNights.Location = New System.Drawing.Point(481, 27)
        Me.lblAddBookingNights.Name = "lblAddBookingNights"
        Me.lblAddBookingNights.Size = New System.Drawing.Size(67, 20)
        Me.lblAddBookingNights.TabIndex = 58
        Me.lblAddBookingNights.Text = "0 Nights"
        Me.lblAddBookingNights.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckAddOwnerBooking
        '
        Me.ckAddOwnerBooking.EditValue = 0
        Me.ckAddOwnerBooking.Location = New System.Drawing.Point(331, 96)
        Me.ckAddOwnerBooking.Name = "ckAddOwnerBooking"
        Me.ckAddOwnerBooking.Properties.Caption = "Owner Booking"
        Me.ckAddOwnerBooking.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckAddOwnerBooking.Properties.ValueChecked = -1
        Me.ckAddOwnerBooking.Properties.ValueUnchecked = 0
        Me.ckAddOwnerBooking.Size = New System.Drawing.Size(112, 19)
        Me.ckAddOwnerBooking.TabIndex = 50
        '
        'AddBooking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpAddBooking)
        Me.Name = "AddBooking"
        Me.Size = New System.Drawing.Size(992, 516)
        CType(Me.grpAddBooking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAddBooking.ResumeLayout(False)
        Me.grpAddBooking.PerformLayout()
        CType(Me.gleAOACategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAOACategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTentitiveBooking.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTentitiveBooking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAddAsTentitiveBooking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleSupersiteAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAddPoolHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBlackoutDates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddGuestName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDepart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDepart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtArrive.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtArrive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAddOwnerBooking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpAddBooking As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ckBlackoutDates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAddGuestName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAddNewBooking As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAddBookingError As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancelAddBooking As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtDepart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtArrive As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAddBookingNights As System.Windows.Forms.Label
    Friend WithEvents ckAddOwnerBooking As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckAddPoolHeat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gleSupersiteAgent As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblQuoteAsSupersiteAgent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTentitiveBooking As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteTentitiveBooking As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ckAddAsTentitiveBooking As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblAOACategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleAOACategory As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAOADescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAOARank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSAOACategories As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
End Class
