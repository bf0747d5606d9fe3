<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PropertyAddress
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.glePropertyType = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtY = New DevExpress.XtraEditors.TextEdit()
        Me.txtX = New DevExpress.XtraEditors.TextEdit()
        Me.ckBookingsOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPropertyName = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPropertyCounty = New System.Windows.Forms.TextBox()
        Me.txtCommunity = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.btnGetXY = New DevExpress.XtraEditors.SimpleButton()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtPropertyZip = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPropertyCountry = New System.Windows.Forms.TextBox()
        Me.txtPropertyState = New System.Windows.Forms.TextBox()
        Me.txtPropertyCity = New System.Windows.Forms.TextBox()
        Me.txtPropertyAddress2 = New System.Windows.Forms.TextBox()
        Me.txtPropertyAddress1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BSPropertyLocation = New System.Windows.Forms.BindingSource(Me.components)
        Me.ckCommercial = New DevExpress.XtraEditors.CheckEdit()
        Me.ckFurnished = New DevExpress.XtraEditors.CheckEdit()
        Me.ckLongTerm = New DevExpress.XtraEditors.CheckEdit()
        Me.txtLongTermMonthlyRent = New DevExpress.XtraEditors.TextEdit()
        Me.pnlLongTerm = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LocationSelector1 = New PelveNex.LocationSelector()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.glePropertyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBookingsOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPropertyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSPropertyLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCommercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFurnished.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckLongTerm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLongTermMonthlyRent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLongTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLongTerm.SuspendLayout()
        Me.SuspendLayout()
        '
        'glePropertyType
        '
        Me.glePropertyType.Location = New System.Drawing.Point(473, 13)
        Me.glePropertyType.Name = "glePropertyType"
        Me.glePropertyType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePropertyType.Properties.DisplayMember = "Type"
        Me.glePropertyType.Properties.ValueMember = "ID"
        Me.glePropertyType.Properties.View = Me.GridLookUpEdit1View
        Me.glePropertyType.Size = New System.Drawing.Size(149, 20)
        Me.glePropertyType.TabIndex = 83
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(428, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl1.TabIndex = 82
        Me.LabelControl1.Text = "Type"
        '
        'txtY
        '
        Me.txtY.Location = New System.Drawing.Point(130, 360)
        Me.txtY.Name = "txtY"
        Me.txtY.Properties.Appearance.Options.UseTextOptions = True
        Me.txtY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtY.Properties.Mask.EditMask = "(-)?+(\d)?+(\.\d+)?"
        Me.txtY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtY.Properties.Mask.ShowPlaceHolders = False
        Me.txtY.Size = New System.Drawing.Size(100, 20)
        Me.txtY.TabIndex = 81
        '
        'txtX
        '
        Me.txtX.Location = New System.Drawing.Point(15, 360)
        Me.txtX.Name = "txtX"
        Me.txtX.Properties.Appearance.Options.UseTextOptions = True
        Me.txtX.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtX.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtX.Properties.Mask.EditMask = "(-)?+(\d)?+(\.\d+)?"
        Me.txtX.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtX.Properties.Mask.ShowPlaceHolders = False
        Me.txtX.Size = New System.Drawing.Size(100, 20)
        Me.txtX.TabIndex = 80
        '
        'ckBookingsOnly
        '
        Me.ckBookingsOnly.EditValue = 0
        Me.ckBookingsOnly.Enabled = False
        Me.ckBookingsOnly.Location = New System.Drawing.Point(428, 120)
        Me.ckBookingsOnly.Name = "ckBookingsOnly"
        Me.ckBookingsOnly.Properties.Caption = "Manage Bookings Only?"
        Me.ckBookingsOnly.Properties.ValueChecked = -1
        Me.ckBookingsOnly.Properties.ValueUnchecked = 0
        Me.ckBookingsOnly.Size = New System.Drawing.Size(194, 19)
        ToolTipTitleItem1.Text = "Manage Bookings Only?"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Tick here if you do not manage this property but just obtain and manage bookings. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This pre" & _
            "vents many management company functions from being available for this property."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ckBookingsOnly.SuperTip = SuperToolTip1
        Me.ckBookingsOnly.TabIndex = 79
        Me.ckBookingsOnly.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "Property Name"
        '
        'txtPropertyName
        '
        Me.txtPropertyName.Location = New System.Drawing.Point(153, 13)
        Me.txtPropertyName.Name = "txtPropertyName"
        Me.txtPropertyName.Properties.MaxLength = 50
        Me.txtPropertyName.Size = New System.Drawing.Size(194, 20)
        Me.txtPropertyName.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 163)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "County"
        '
        'txtPropertyCounty
        '
        Me.txtPropertyCounty.Location = New System.Drawing.Point(153, 160)
        Me.txtPropertyCounty.MaxLength = 70
        Me.txtPropertyCounty.Name = "txtPropertyCounty"
        Me.txtPropertyCounty.Size = New System.Drawing.Size(138, 20)
        Me.txtPropertyCounty.TabIndex = 5
        '
        'txtCommunity
        '
        Me.txtCommunity.Location = New System.Drawing.Point(153, 39)
        Me.txtCommunity.MaxLength = 30
        Me.txtCommunity.Name = "txtCommunity"
        Me.txtCommunity.Size = New System.Drawing.Size(194, 20)
        Me.txtCommunity.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "Community / Resort"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 283)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Telephone"
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(153, 280)
        Me.txtTelephone.MaxLength = 30
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(138, 20)
        Me.txtTelephone.TabIndex = 9
        '
        'btnGetXY
        '
        Me.btnGetXY.Image = My.Resources.Resources.navGoogleLocationBtn
        Me.btnGetXY.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGetXY.Location = New System.Drawing.Point(241, 322)
        Me.btnGetXY.Name = "btnGetXY"
        Me.btnGetXY.Size = New System.Drawing.Size(50, 69)
        Me.btnGetXY.TabIndex = 12
        Me.btnGetXY.Text = "Auto"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(12, 338)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(51, 13)
        Me.Label46.TabIndex = 70
        Me.Label46.Text = "(Latitude)"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(127, 338)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 13)
        Me.Label47.TabIndex = 69
        Me.Label47.Text = "(Longitude)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(128, 322)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(96, 13)
        Me.Label37.TabIndex = 67
        Me.Label37.Text = "GPS Y Co-ordinate"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(13, 322)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(96, 13)
        Me.Label36.TabIndex = 66
        Me.Label36.Text = "GPS X Co-ordinate"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 238)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(82, 13)
        Me.Label19.TabIndex = 65
        Me.Label19.Text = "Zip / Post Code"
        '
        'txtPropertyZip
        '
        Me.txtPropertyZip.Location = New System.Drawing.Point(153, 238)
        Me.txtPropertyZip.MaxLength = 30
        Me.txtPropertyZip.Name = "txtPropertyZip"
        Me.txtPropertyZip.Size = New System.Drawing.Size(80, 20)
        Me.txtPropertyZip.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(13, 212)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(43, 13)
        Me.Label18.TabIndex = 64
        Me.Label18.Text = "Country"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 189)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 13)
        Me.Label17.TabIndex = 63
        Me.Label17.Text = "State"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 137)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 13)
        Me.Label15.TabIndex = 62
        Me.Label15.Text = "City"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(13, 111)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "Line 2"
        '
        'txtPropertyCountry
        '
        Me.txtPropertyCountry.Location = New System.Drawing.Point(153, 212)
        Me.txtPropertyCountry.MaxLength = 70
        Me.txtPropertyCountry.Name = "txtPropertyCountry"
        Me.txtPropertyCountry.Size = New System.Drawing.Size(138, 20)
        Me.txtPropertyCountry.TabIndex = 7
        '
        'txtPropertyState
        '
        Me.txtPropertyState.Location = New System.Drawing.Point(153, 186)
        Me.txtPropertyState.MaxLength = 70
        Me.txtPropertyState.Name = "txtPropertyState"
        Me.txtPropertyState.Size = New System.Drawing.Size(80, 20)
        Me.txtPropertyState.TabIndex = 6
        '
        'txtPropertyCity
        '
        Me.txtPropertyCity.Location = New System.Drawing.Point(153, 134)
        Me.txtPropertyCity.MaxLength = 70
        Me.txtPropertyCity.Name = "txtPropertyCity"
        Me.txtPropertyCity.Size = New System.Drawing.Size(138, 20)
        Me.txtPropertyCity.TabIndex = 4
        '
        'txtPropertyAddress2
        '
        Me.txtPropertyAddress2.Location = New System.Drawing.Point(153, 108)
        Me.txtPropertyAddress2.MaxLength = 70
        Me.txtPropertyAddress2.Name = "txtPropertyAddress2"
        Me.txtPropertyAddress2.Size = New System.Drawing.Size(194, 20)
        Me.txtPropertyAddress2.TabIndex = 3
        '
        'txtPropertyAddress1
        '
        Me.txtPropertyAddress1.Location = New System.Drawing.Point(153, 82)
        Me.txtPropertyAddress1.MaxLength = 70
        Me.txtPropertyAddress1.Name = "txtPropertyAddress1"
        Me.txtPropertyAddress1.Size = New System.Drawing.Size(194, 20)
        Me.txtPropertyAddress1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Address Line 1"
        '
        'ckCommercial
        '
        Me.ckCommercial.Location = New System.Drawing.Point(471, 40)
        Me.ckCommercial.Name = "ckCommercial"
        Me.ckCommercial.Properties.Caption = "Commercial"
        Me.ckCommercial.Size = New System.Drawing.Size(151, 19)
        Me.ckCommercial.TabIndex = 85
        '
        'ckFurnished
        '
        Me.ckFurnished.Location = New System.Drawing.Point(471, 65)
        Me.ckFurnished.Name = "ckFurnished"
        Me.ckFurnished.Properties.Caption = "Furnished"
        Me.ckFurnished.Size = New System.Drawing.Size(98, 19)
        Me.ckFurnished.TabIndex = 86
        '
        'ckLongTerm
        '
        Me.ckLongTerm.Location = New System.Drawing.Point(471, 90)
        Me.ckLongTerm.Name = "ckLongTerm"
        Me.ckLongTerm.Properties.Caption = "Long Term?"
        Me.ckLongTerm.Size = New System.Drawing.Size(98, 19)
        Me.ckLongTerm.TabIndex = 87
        '
        'txtLongTermMonthlyRent
        '
        Me.txtLongTermMonthlyRent.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.txtLongTermMonthlyRent.Location = New System.Drawing.Point(17, 24)
        Me.txtLongTermMonthlyRent.Name = "txtLongTermMonthlyRent"
        Me.txtLongTermMonthlyRent.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLongTermMonthlyRent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLongTermMonthlyRent.Properties.DisplayFormat.FormatString = "#.00"
        Me.txtLongTermMonthlyRent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtLongTermMonthlyRent.Properties.EditFormat.FormatString = "#.00"
        Me.txtLongTermMonthlyRent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtLongTermMonthlyRent.Size = New System.Drawing.Size(80, 20)
        Me.txtLongTermMonthlyRent.TabIndex = 88
        '
        'pnlLongTerm
        '
        Me.pnlLongTerm.Controls.Add(Me.LabelControl2)
        Me.pnlLongTerm.Controls.Add(Me.txtLongTermMonthlyRent)
        Me.pnlLongTerm.Location = New System.Drawing.Point(595, 70)
        Me.pnlLongTerm.Name = "pnlLongTerm"
        Me.pnlLongTerm.Size = New System.Drawing.Size(128, 58)
        Me.pnlLongTerm.TabIndex = 89
        Me.pnlLongTerm.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(17, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl2.TabIndex = 89
        Me.LabelControl2.Text = "Monthly Rental Rate"
        '
        'LocationSelector1
        '
        Me.LocationSelector1.CommunityID = 0
        Me.LocationSelector1.EnableAddLocationToSearch = False
        Me.LocationSelector1.Location = New System.Drawing.Point(361, 154)
        Me.LocationSelector1.Name = "LocationSelector1"
        Me.LocationSelector1.Size = New System.Drawing.Size(301, 132)
        Me.LocationSelector1.TabIndex = 84
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Property Type"
        Me.GridColumn1.FieldName = "Type"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ShowCaption = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'PropertyAddress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlLongTerm)
        Me.Controls.Add(Me.ckLongTerm)
        Me.Controls.Add(Me.ckFurnished)
        Me.Controls.Add(Me.ckCommercial)
        Me.Controls.Add(Me.LocationSelector1)
        Me.Controls.Add(Me.glePropertyType)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtY)
        Me.Controls.Add(Me.txtPropertyAddress1)
        Me.Controls.Add(Me.txtX)
        Me.Controls.Add(Me.txtPropertyAddress2)
        Me.Controls.Add(Me.ckBookingsOnly)
        Me.Controls.Add(Me.txtPropertyCity)
        Me.Controls.Add(Me.txtPropertyState)
        Me.Controls.Add(Me.txtPropertyName)
        Me.Controls.Add(Me.txtPropertyCountry)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtPropertyCounty)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtCommunity)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPropertyZip)
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.btnGetXY)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label47)
        Me.Name = "PropertyAddress"
        Me.Size = New System.Drawing.Size(1298, 576)
        CType(Me.glePropertyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBookingsOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPropertyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSPropertyLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCommercial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFurnished.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckLongTerm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLongTermMonthlyRent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLongTerm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLongTerm.ResumeLayout(False)
        Me.pnlLongTerm.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPropertyZip As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPropertyCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtPropertyState As System.Windows.Forms.TextBox
    Friend WithEvents txtPropertyCity As System.Windows.Forms.TextBox
    Friend WithEvents txtPropertyAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPropertyAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnGetXY As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents txtCommunity As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPropertyCounty As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPropertyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckBookingsOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtX As DevExpress.XtraEditors.TextEdit
    Friend WithEvents glePropertyType As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BSPropertyLocation As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LocationSelector1 As PelveNex.LocationSelector
    Friend WithEvents ckCommercial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckFurnished As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckLongTerm As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtLongTermMonthlyRent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlLongTerm As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

End Class
