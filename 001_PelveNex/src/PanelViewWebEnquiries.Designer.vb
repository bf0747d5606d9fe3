<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelViewWebEnquiries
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
        Me.components = New System.ComponentModel.Container
        Me.gridEnquiries = New DevExpress.XtraGrid.GridControl
        Me.BSEnquiries = New System.Windows.Forms.BindingSource(Me.components)
        Me.gridviewEnquiries = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colEnquiryDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colArrivalDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDepartureDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colContactName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton
        Me.txtPartySize = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtComments = New DevExpress.XtraEditors.MemoExEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtEnquiryDate = New DevExpress.XtraEditors.TextEdit
        Me.txtArrivalDate = New DevExpress.XtraEditors.TextEdit
        Me.txtDepartureDate = New DevExpress.XtraEditors.TextEdit
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl
        Me.lblEmailAddress = New DevExpress.XtraEditors.LabelControl
        Me.lblNights = New DevExpress.XtraEditors.LabelControl
        Me.lblOrigin = New DevExpress.XtraEditors.LabelControl
        Me.lblProperty = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblGuestName = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.dteStart = New DevExpress.XtraEditors.DateEdit
        Me.dteEnd = New DevExpress.XtraEditors.DateEdit
        CType(Me.gridEnquiries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSEnquiries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridviewEnquiries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtPartySize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnquiryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArrivalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartureDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.dteStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridEnquiries
        '
        Me.gridEnquiries.DataSource = Me.BSEnquiries
        Me.gridEnquiries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEnquiries.Location = New System.Drawing.Point(0, 0)
        Me.gridEnquiries.MainView = Me.gridviewEnquiries
        Me.gridEnquiries.Name = "gridEnquiries"
        Me.gridEnquiries.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1})
        Me.gridEnquiries.Size = New System.Drawing.Size(751, 429)
        Me.gridEnquiries.TabIndex = 10
        Me.gridEnquiries.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridviewEnquiries})
        '
        'BSEnquiries
        '
        '
        'gridviewEnquiries
        '
        Me.gridviewEnquiries.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEnquiryDate, Me.colMCPropertyName, Me.colEmail, Me.colArrivalDate, Me.colDepartureDate, Me.colContactName})
        Me.gridviewEnquiries.GridControl = Me.gridEnquiries
        Me.gridviewEnquiries.Name = "gridviewEnquiries"
        Me.gridviewEnquiries.OptionsBehavior.AutoExpandAllGroups = True
        Me.gridviewEnquiries.OptionsBehavior.Editable = False
        Me.gridviewEnquiries.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gridviewEnquiries.OptionsView.AutoCalcPreviewLineCount = True
        Me.gridviewEnquiries.OptionsView.EnableAppearanceEvenRow = True
        Me.gridviewEnquiries.OptionsView.EnableAppearanceOddRow = True
        Me.gridviewEnquiries.OptionsView.ShowAutoFilterRow = True
        Me.gridviewEnquiries.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gridviewEnquiries.OptionsView.ShowGroupedColumns = True
        Me.gridviewEnquiries.OptionsView.ShowPreview = True
        Me.gridviewEnquiries.PreviewFieldName = "Comments"
        Me.gridviewEnquiries.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colEnquiryDate, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colEnquiryDate
        '
        Me.colEnquiryDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colEnquiryDate.FieldName = "EnquiryDate"
        Me.colEnquiryDate.Name = "colEnquiryDate"
        Me.colEnquiryDate.Visible = True
        Me.colEnquiryDate.VisibleIndex = 0
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 1
        '
        'colEmail
        '
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 3
        '
        'colArrivalDate
        '
        Me.colArrivalDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colArrivalDate.FieldName = "ArrivalDate"
        Me.colArrivalDate.Name = "colArrivalDate"
        Me.colArrivalDate.Visible = True
        Me.colArrivalDate.VisibleIndex = 4
        '
        'colDepartureDate
        '
        Me.colDepartureDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDepartureDate.FieldName = "DepartureDate"
        Me.colDepartureDate.Name = "colDepartureDate"
        Me.colDepartureDate.Visible = True
        Me.colDepartureDate.VisibleIndex = 5
        '
        'colContactName
        '
        Me.colContactName.FieldName = "ContactName"
        Me.colContactName.Name = "colContactName"
        Me.colContactName.Visible = True
        Me.colContactName.VisibleIndex = 2
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnDelete)
        Me.GroupControl1.Controls.Add(Me.txtPartySize)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.txtComments)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtEnquiryDate)
        Me.GroupControl1.Controls.Add(Me.txtArrivalDate)
        Me.GroupControl1.Controls.Add(Me.txtDepartureDate)
        Me.GroupControl1.Controls.Add(Me.lblTelephone)
        Me.GroupControl1.Controls.Add(Me.lblEmailAddress)
        Me.GroupControl1.Controls.Add(Me.lblNights)
        Me.GroupControl1.Controls.Add(Me.lblOrigin)
        Me.GroupControl1.Controls.Add(Me.lblProperty)
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.lblGuestName)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(0, 429)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(751, 126)
        Me.GroupControl1.TabIndex = 11
        Me.GroupControl1.Text = "Enquiry Details"
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.navCancel16
        Me.btnDelete.Location = New System.Drawing.Point(661, 96)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(67, 26)
        Me.btnDelete.TabIndex = 31
        Me.btnDelete.Text = "Delete"
        '
        'txtPartySize
        '
        Me.txtPartySize.Location = New System.Drawing.Point(122, 56)
        Me.txtPartySize.Name = "txtPartySize"
        Me.txtPartySize.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPartySize.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPartySize.Properties.ReadOnly = True
        Me.txtPartySize.Size = New System.Drawing.Size(112, 20)
        Me.txtPartySize.TabIndex = 30
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(14, 59)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl5.TabIndex = 29
        Me.LabelControl5.Text = "Party Size"
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(344, 98)
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtComments.Properties.ReadOnly = True
        Me.txtComments.Size = New System.Drawing.Size(115, 20)
        Me.txtComments.TabIndex = 28
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(245, 100)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl2.TabIndex = 27
        Me.LabelControl2.Text = "Comments"
        '
        'txtEnquiryDate
        '
        Me.txtEnquiryDate.Location = New System.Drawing.Point(122, 34)
        Me.txtEnquiryDate.Name = "txtEnquiryDate"
        Me.txtEnquiryDate.Properties.DisplayFormat.FormatString = "MMM dd, yyyy"
        Me.txtEnquiryDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtEnquiryDate.Properties.ReadOnly = True
        Me.txtEnquiryDate.Size = New System.Drawing.Size(112, 20)
        Me.txtEnquiryDate.TabIndex = 26
        '
        'txtArrivalDate
        '
        Me.txtArrivalDate.Location = New System.Drawing.Point(344, 34)
        Me.txtArrivalDate.Name = "txtArrivalDate"
        Me.txtArrivalDate.Properties.DisplayFormat.FormatString = "MMM dd, yyyy"
        Me.txtArrivalDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtArrivalDate.Properties.ReadOnly = True
        Me.txtArrivalDate.Size = New System.Drawing.Size(115, 20)
        Me.txtArrivalDate.TabIndex = 25
        '
        'txtDepartureDate
        '
        Me.txtDepartureDate.Location = New System.Drawing.Point(344, 56)
        Me.txtDepartureDate.Name = "txtDepartureDate"
        Me.txtDepartureDate.Properties.DisplayFormat.FormatString = "MMM dd, yyyy"
        Me.txtDepartureDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDepartureDate.Properties.ReadOnly = True
        Me.txtDepartureDate.Size = New System.Drawing.Size(115, 20)
        Me.txtDepartureDate.TabIndex = 24
        '
        'lblTelephone
        '
        Me.lblTelephone.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTelephone.Location = New System.Drawing.Point(562, 79)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(5, 13)
        Me.lblTelephone.TabIndex = 23
        Me.lblTelephone.Text = "-"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblEmailAddress.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblEmailAddress.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEmailAddress.Location = New System.Drawing.Point(562, 59)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(5, 13)
        Me.lblEmailAddress.TabIndex = 22
        Me.lblEmailAddress.Text = "-"
        '
        'lblNights
        '
        Me.lblNights.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNights.Location = New System.Drawing.Point(344, 79)
        Me.lblNights.Name = "lblNights"
        Me.lblNights.Size = New System.Drawing.Size(5, 13)
        Me.lblNights.TabIndex = 21
        Me.lblNights.Text = "-"
        '
        'lblOrigin
        '
        Me.lblOrigin.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOrigin.Location = New System.Drawing.Point(122, 100)
        Me.lblOrigin.Name = "lblOrigin"
        Me.lblOrigin.Size = New System.Drawing.Size(5, 13)
        Me.lblOrigin.TabIndex = 20
        Me.lblOrigin.Text = "-"
        '
        'lblProperty
        '
        Me.lblProperty.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblProperty.Location = New System.Drawing.Point(122, 79)
        Me.lblProperty.Name = "lblProperty"
        Me.lblProperty.Size = New System.Drawing.Size(5, 13)
        Me.lblProperty.TabIndex = 19
        Me.lblProperty.Text = "-"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(240, 77)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(88, 15)
        Me.LabelControl14.TabIndex = 18
        Me.LabelControl14.Text = "Nights"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(14, 100)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl10.TabIndex = 13
        Me.LabelControl10.Text = "Origin"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(465, 79)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl9.TabIndex = 12
        Me.LabelControl9.Text = "Telephone"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(465, 59)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(77, 14)
        Me.LabelControl8.TabIndex = 11
        Me.LabelControl8.Text = "Email Address"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(14, 36)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl7.TabIndex = 9
        Me.LabelControl7.Text = "Enquiry Date"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(14, 79)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Property"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(240, 56)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(88, 15)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Depart Date"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(240, 37)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Arrive Date"
        '
        'lblGuestName
        '
        Me.lblGuestName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGuestName.Location = New System.Drawing.Point(562, 37)
        Me.lblGuestName.Name = "lblGuestName"
        Me.lblGuestName.Size = New System.Drawing.Size(5, 13)
        Me.lblGuestName.TabIndex = 2
        Me.lblGuestName.Text = "-"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(465, 37)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Contact name"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.btnRefresh)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.dteStart)
        Me.GroupControl2.Controls.Add(Me.dteEnd)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl2.Location = New System.Drawing.Point(0, 555)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(751, 54)
        Me.GroupControl2.TabIndex = 12
        Me.GroupControl2.Text = "Filter"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(638, 25)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(78, 22)
        Me.btnRefresh.TabIndex = 8
        Me.btnRefresh.Text = "Refresh"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(5, 30)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(181, 13)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Text = "Specify Enquiry Received Date Range"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(226, 30)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl12.TabIndex = 1
        Me.LabelControl12.Text = "Start"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(428, 30)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl13.TabIndex = 2
        Me.LabelControl13.Text = "End"
        '
        'dteStart
        '
        Me.dteStart.EditValue = Nothing
        Me.dteStart.Location = New System.Drawing.Point(267, 27)
        Me.dteStart.Name = "dteStart"
        Me.dteStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStart.Size = New System.Drawing.Size(129, 20)
        Me.dteStart.TabIndex = 3
        '
        'dteEnd
        '
        Me.dteEnd.EditValue = Nothing
        Me.dteEnd.Location = New System.Drawing.Point(469, 27)
        Me.dteEnd.Name = "dteEnd"
        Me.dteEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEnd.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteEnd.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEnd.Size = New System.Drawing.Size(129, 20)
        Me.dteEnd.TabIndex = 4
        '
        'PanelViewWebEnquiries
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gridEnquiries)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Name = "PanelViewWebEnquiries"
        Me.Size = New System.Drawing.Size(751, 609)
        CType(Me.gridEnquiries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSEnquiries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridviewEnquiries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtPartySize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnquiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArrivalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartureDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.dteStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gridEnquiries As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridviewEnquiries As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtEnquiryDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtArrivalDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDepartureDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmailAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNights As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOrigin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProperty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGuestName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BSEnquiries As System.Windows.Forms.BindingSource
    Friend WithEvents colEnquiryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArrivalDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDepartureDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtPartySize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtComments As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
End Class
