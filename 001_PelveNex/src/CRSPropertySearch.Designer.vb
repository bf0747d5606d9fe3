<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CRSPropertySearch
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dteArrival = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dteDeparture = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.spnBedrooms = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.spnSleeps = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.glePropertyType = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.gleCommunity = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.glePropertyClass = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckPool = New DevExpress.XtraEditors.CheckEdit()
        Me.ckSpa = New DevExpress.XtraEditors.CheckEdit()
        Me.ckGasFree = New DevExpress.XtraEditors.CheckEdit()
        Me.ckGamesRoom = New DevExpress.XtraEditors.CheckEdit()
        Me.radQuaraVanSearchProperties = New DevExpress.XtraEditors.RadioGroup()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dteArrival.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteArrival.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDeparture.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDeparture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnBedrooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSleeps.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.glePropertyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleCommunity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.glePropertyClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPool.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSpa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGasFree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGamesRoom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radQuaraVanSearchProperties.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Arrival date"
        '
        'dteArrival
        '
        Me.dteArrival.EditValue = Nothing
        Me.dteArrival.Location = New System.Drawing.Point(12, 30)
        Me.dteArrival.Name = "dteArrival"
        Me.dteArrival.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteArrival.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteArrival.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteArrival.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteArrival.Size = New System.Drawing.Size(110, 20)
        Me.dteArrival.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(130, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Departure date"
        '
        'dteDeparture
        '
        Me.dteDeparture.EditValue = Nothing
        Me.dteDeparture.Location = New System.Drawing.Point(130, 30)
        Me.dteDeparture.Name = "dteDeparture"
        Me.dteDeparture.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteDeparture.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDeparture.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDeparture.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteDeparture.Size = New System.Drawing.Size(110, 20)
        Me.dteDeparture.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(248, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Bedrooms"
        '
        'spnBedrooms
        '
        Me.spnBedrooms.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spnBedrooms.Location = New System.Drawing.Point(248, 30)
        Me.spnBedrooms.Name = "spnBedrooms"
        Me.spnBedrooms.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spnBedrooms.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.spnBedrooms.Properties.IsFloatValue = False
        Me.spnBedrooms.Properties.Mask.EditMask = "N00"
        Me.spnBedrooms.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.spnBedrooms.Size = New System.Drawing.Size(57, 20)
        Me.spnBedrooms.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(313, 12)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Sleeps"
        '
        'spnSleeps
        '
        Me.spnSleeps.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spnSleeps.Location = New System.Drawing.Point(313, 30)
        Me.spnSleeps.Name = "spnSleeps"
        Me.spnSleeps.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spnSleeps.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.spnSleeps.Properties.IsFloatValue = False
        Me.spnSleeps.Properties.Mask.EditMask = "N00"
        Me.spnSleeps.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.spnSleeps.Size = New System.Drawing.Size(57, 20)
        Me.spnSleeps.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(378, 12)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "Property type"
        '
        'glePropertyType
        '
        Me.glePropertyType.EditValue = 0
        Me.glePropertyType.Location = New System.Drawing.Point(378, 30)
        Me.glePropertyType.Name = "glePropertyType"
        Me.glePropertyType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePropertyType.Properties.DisplayMember = "Type"
        Me.glePropertyType.Properties.NullText = "Any"
        Me.glePropertyType.Properties.ValueMember = "ID"
        Me.glePropertyType.Properties.View = Me.GridView1
        Me.glePropertyType.Size = New System.Drawing.Size(140, 20)
        Me.glePropertyType.TabIndex = 9
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Type"
        Me.GridColumn1.FieldName = "Type"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(526, 12)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl6.TabIndex = 10
        Me.LabelControl6.Text = "Community"
        '
        'gleCommunity
        '
        Me.gleCommunity.EditValue = 0
        Me.gleCommunity.Location = New System.Drawing.Point(526, 30)
        Me.gleCommunity.Name = "gleCommunity"
        Me.gleCommunity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCommunity.Properties.DisplayMember = "Community"
        Me.gleCommunity.Properties.NullText = "Any"
        Me.gleCommunity.Properties.ValueMember = "ID"
        Me.gleCommunity.Properties.View = Me.GridView2
        Me.gleCommunity.Size = New System.Drawing.Size(140, 20)
        Me.gleCommunity.TabIndex = 11
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Community"
        Me.GridColumn2.FieldName = "Community"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(674, 12)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl7.TabIndex = 12
        Me.LabelControl7.Text = "Property class"
        '
        'glePropertyClass
        '
        Me.glePropertyClass.EditValue = 0
        Me.glePropertyClass.Location = New System.Drawing.Point(674, 30)
        Me.glePropertyClass.Name = "glePropertyClass"
        Me.glePropertyClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePropertyClass.Properties.DisplayMember = "Class"
        Me.glePropertyClass.Properties.NullText = "Any"
        Me.glePropertyClass.Properties.ValueMember = "ID"
        Me.glePropertyClass.Properties.View = Me.GridView3
        Me.glePropertyClass.Size = New System.Drawing.Size(140, 20)
        Me.glePropertyClass.TabIndex = 13
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Class"
        Me.GridColumn3.FieldName = "Class"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'ckPool
        '
        Me.ckPool.Location = New System.Drawing.Point(12, 62)
        Me.ckPool.Name = "ckPool"
        Me.ckPool.Properties.Caption = "Pool"
        Me.ckPool.Size = New System.Drawing.Size(90, 19)
        Me.ckPool.TabIndex = 14
        '
        'ckSpa
        '
        Me.ckSpa.Location = New System.Drawing.Point(108, 62)
        Me.ckSpa.Name = "ckSpa"
        Me.ckSpa.Properties.Caption = "Spa"
        Me.ckSpa.Size = New System.Drawing.Size(90, 19)
        Me.ckSpa.TabIndex = 15
        '
        'ckGasFree
        '
        Me.ckGasFree.Location = New System.Drawing.Point(204, 62)
        Me.ckGasFree.Name = "ckGasFree"
        Me.ckGasFree.Properties.Caption = "Gas free"
        Me.ckGasFree.Size = New System.Drawing.Size(90, 19)
        Me.ckGasFree.TabIndex = 16
        '
        'ckGamesRoom
        '
        Me.ckGamesRoom.Location = New System.Drawing.Point(300, 62)
        Me.ckGamesRoom.Name = "ckGamesRoom"
        Me.ckGamesRoom.Properties.Caption = "Games room"
        Me.ckGamesRoom.Size = New System.Drawing.Size(90, 19)
        Me.ckGamesRoom.TabIndex = 17
        '
        'radQuaraVanSearchProperties
        '
        Me.radQuaraVanSearchProperties.EditValue = True
        Me.radQuaraVanSearchProperties.Location = New System.Drawing.Point(378, 58)
        Me.radQuaraVanSearchProperties.Name = "radQuaraVanSearchProperties"
        Me.radQuaraVanSearchProperties.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "CRS enabled properties"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "All properties")})
        Me.radQuaraVanSearchProperties.Size = New System.Drawing.Size(288, 28)
        Me.radQuaraVanSearchProperties.TabIndex = 18
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(674, 60)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(140, 24)
        Me.btnSearch.TabIndex = 19
        Me.btnSearch.Text = "Search"
        '
        'CRSPropertySearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.radQuaraVanSearchProperties)
        Me.Controls.Add(Me.ckGamesRoom)
        Me.Controls.Add(Me.ckGasFree)
        Me.Controls.Add(Me.ckSpa)
        Me.Controls.Add(Me.ckPool)
        Me.Controls.Add(Me.glePropertyClass)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.gleCommunity)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.glePropertyType)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.spnSleeps)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.spnBedrooms)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.dteDeparture)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.dteArrival)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "CRSPropertySearch"
        Me.Size = New System.Drawing.Size(1060, 116)
        CType(Me.dteArrival.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteArrival.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDeparture.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDeparture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnBedrooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSleeps.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.glePropertyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleCommunity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.glePropertyClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPool.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSpa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGasFree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGamesRoom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radQuaraVanSearchProperties.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteArrival As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteDeparture As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spnBedrooms As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spnSleeps As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents glePropertyType As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleCommunity As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents glePropertyClass As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckPool As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckSpa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckGasFree As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckGamesRoom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radQuaraVanSearchProperties As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton

End Class
