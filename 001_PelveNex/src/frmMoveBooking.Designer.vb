<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoveBooking
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMoveBooking))
        Me.btnMove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblBooking = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDepart = New DevExpress.XtraEditors.LabelControl()
        Me.lblProperty = New DevExpress.XtraEditors.LabelControl()
        Me.lblArrive = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.dteNewArrivalDate = New DevExpress.XtraEditors.DateEdit()
        Me.dteNewDepartureDate = New DevExpress.XtraEditors.DateEdit()
        Me.gleNewPropertyID = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBedrooms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSleeps = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.dteNewArrivalDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteNewArrivalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteNewDepartureDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteNewDepartureDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleNewPropertyID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnMove
        '
        Me.btnMove.Image = Global.PelveNex.My.Resources.Resources.navBookingOverlap16
        Me.btnMove.Location = New System.Drawing.Point(412, 311)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(74, 26)
        Me.btnMove.TabIndex = 0
        Me.btnMove.Text = "Move"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = Global.PelveNex.My.Resources.Resources.navCancel16
        Me.btnCancel.Location = New System.Drawing.Point(332, 311)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 26)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'lblBooking
        '
        Me.lblBooking.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBooking.Location = New System.Drawing.Point(207, 21)
        Me.lblBooking.Name = "lblBooking"
        Me.lblBooking.Size = New System.Drawing.Size(48, 13)
        Me.lblBooking.TabIndex = 2
        Me.lblBooking.Text = "Booking:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Location = New System.Drawing.Point(207, 62)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Current Details"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(224, 81)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Arrive"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(224, 119)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "Property"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(224, 100)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "Depart"
        '
        'lblDepart
        '
        Me.lblDepart.Location = New System.Drawing.Point(285, 100)
        Me.lblDepart.Name = "lblDepart"
        Me.lblDepart.Size = New System.Drawing.Size(43, 13)
        Me.lblDepart.TabIndex = 9
        Me.lblDepart.Text = "lblDepart"
        '
        'lblProperty
        '
        Me.lblProperty.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblProperty.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblProperty.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblProperty.Location = New System.Drawing.Point(285, 119)
        Me.lblProperty.Name = "lblProperty"
        Me.lblProperty.Size = New System.Drawing.Size(201, 34)
        Me.lblProperty.TabIndex = 8
        Me.lblProperty.Text = "lblProperty"
        '
        'lblArrive
        '
        Me.lblArrive.Location = New System.Drawing.Point(285, 81)
        Me.lblArrive.Name = "lblArrive"
        Me.lblArrive.Size = New System.Drawing.Size(39, 13)
        Me.lblArrive.TabIndex = 7
        Me.lblArrive.Text = "lblArrive"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Location = New System.Drawing.Point(207, 164)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl6.TabIndex = 10
        Me.LabelControl6.Text = "New Details"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(224, 213)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl7.TabIndex = 13
        Me.LabelControl7.Text = "Depart"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(224, 239)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl8.TabIndex = 12
        Me.LabelControl8.Text = "Property"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(224, 187)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl9.TabIndex = 11
        Me.LabelControl9.Text = "Arrive"
        '
        'dteNewArrivalDate
        '
        Me.dteNewArrivalDate.EditValue = Nothing
        Me.dteNewArrivalDate.Location = New System.Drawing.Point(286, 184)
        Me.dteNewArrivalDate.Name = "dteNewArrivalDate"
        Me.dteNewArrivalDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteNewArrivalDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteNewArrivalDate.Properties.ShowToday = False
        Me.dteNewArrivalDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteNewArrivalDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteNewArrivalDate.Size = New System.Drawing.Size(168, 20)
        Me.dteNewArrivalDate.TabIndex = 14
        '
        'dteNewDepartureDate
        '
        Me.dteNewDepartureDate.EditValue = Nothing
        Me.dteNewDepartureDate.Enabled = False
        Me.dteNewDepartureDate.Location = New System.Drawing.Point(286, 210)
        Me.dteNewDepartureDate.Name = "dteNewDepartureDate"
        Me.dteNewDepartureDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteNewDepartureDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteNewDepartureDate.Properties.ShowToday = False
        Me.dteNewDepartureDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteNewDepartureDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteNewDepartureDate.Size = New System.Drawing.Size(168, 20)
        Me.dteNewDepartureDate.TabIndex = 15
        '
        'gleNewPropertyID
        '
        Me.gleNewPropertyID.Location = New System.Drawing.Point(285, 236)
        Me.gleNewPropertyID.Name = "gleNewPropertyID"
        Me.gleNewPropertyID.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.gleNewPropertyID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleNewPropertyID.Properties.DisplayMember = "PropertyName"
        Me.gleNewPropertyID.Properties.ValueMember = "ID"
        Me.gleNewPropertyID.Properties.View = Me.GridLookUpEdit1View
        Me.gleNewPropertyID.Size = New System.Drawing.Size(169, 20)
        Me.gleNewPropertyID.TabIndex = 16
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPropertyName, Me.colPropertyID, Me.colBedrooms, Me.colSleeps})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ColumnAutoWidth = False
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        '
        'colPropertyName
        '
        Me.colPropertyName.Caption = "Property"
        Me.colPropertyName.FieldName = "PropertyName"
        Me.colPropertyName.Name = "colPropertyName"
        Me.colPropertyName.Visible = True
        Me.colPropertyName.VisibleIndex = 0
        '
        'colPropertyID
        '
        Me.colPropertyID.Caption = "ID"
        Me.colPropertyID.FieldName = "ID"
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.Visible = True
        Me.colPropertyID.VisibleIndex = 1
        Me.colPropertyID.Width = 50
        '
        'colBedrooms
        '
        Me.colBedrooms.AppearanceCell.Options.UseTextOptions = True
        Me.colBedrooms.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBedrooms.AppearanceHeader.Options.UseTextOptions = True
        Me.colBedrooms.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBedrooms.Caption = "Beds"
        Me.colBedrooms.FieldName = "Bedrooms"
        Me.colBedrooms.Name = "colBedrooms"
        Me.colBedrooms.Visible = True
        Me.colBedrooms.VisibleIndex = 2
        Me.colBedrooms.Width = 40
        '
        'colSleeps
        '
        Me.colSleeps.AppearanceCell.Options.UseTextOptions = True
        Me.colSleeps.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSleeps.AppearanceHeader.Options.UseTextOptions = True
        Me.colSleeps.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSleeps.Caption = "Sleeps"
        Me.colSleeps.FieldName = "Sleeps"
        Me.colSleeps.Name = "colSleeps"
        Me.colSleeps.Visible = True
        Me.colSleeps.VisibleIndex = 3
        Me.colSleeps.Width = 40
        '
        'frmMoveBooking
        '
        Me.AcceptButton = Me.btnMove
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = Global.PelveNex.My.Resources.Resources.DialogBox
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(498, 349)
        Me.Controls.Add(Me.gleNewPropertyID)
        Me.Controls.Add(Me.dteNewDepartureDate)
        Me.Controls.Add(Me.dteNewArrivalDate)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.lblDepart)
        Me.Controls.Add(Me.lblProperty)
        Me.Controls.Add(Me.lblArrive)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.lblBooking)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnMove)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMoveBooking"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Move Booking"
        CType(Me.dteNewArrivalDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteNewArrivalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteNewDepartureDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteNewDepartureDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleNewPropertyID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnMove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblBooking As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDepart As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProperty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblArrive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteNewArrivalDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteNewDepartureDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gleNewPropertyID As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBedrooms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSleeps As DevExpress.XtraGrid.Columns.GridColumn
End Class
