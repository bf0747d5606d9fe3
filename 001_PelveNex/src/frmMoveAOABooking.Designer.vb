<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoveAOABooking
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMoveAOABooking))
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblCurrentAOACategory = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDepartureDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrentPropertyName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBookingAOACategory = New DevExpress.XtraEditors.LabelControl()
        Me.lblGuestName = New DevExpress.XtraEditors.LabelControl()
        Me.lblArrivalDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblBookingID = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridProperties = New DevExpress.XtraGrid.GridControl()
        Me.BSProperties = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewProperties = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAOACategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRankChangeDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBedrooms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAOARank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnMove = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(639, 388)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(71, 30)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Cancel"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(18, 39)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Booking ID"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblCurrentAOACategory)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.lblDepartureDate)
        Me.GroupControl1.Controls.Add(Me.lblCurrentPropertyName)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.lblBookingAOACategory)
        Me.GroupControl1.Controls.Add(Me.lblGuestName)
        Me.GroupControl1.Controls.Add(Me.lblArrivalDate)
        Me.GroupControl1.Controls.Add(Me.lblBookingID)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(397, 211)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Booking to Move"
        '
        'lblCurrentAOACategory
        '
        Me.lblCurrentAOACategory.Location = New System.Drawing.Point(171, 182)
        Me.lblCurrentAOACategory.Name = "lblCurrentAOACategory"
        Me.lblCurrentAOACategory.Size = New System.Drawing.Size(68, 13)
        Me.lblCurrentAOACategory.TabIndex = 15
        Me.lblCurrentAOACategory.Text = "AoA Category"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(18, 144)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl7.TabIndex = 14
        Me.LabelControl7.Text = "Current Property"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(27, 182)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl6.TabIndex = 12
        Me.LabelControl6.Text = "AOA Category"
        '
        'lblDepartureDate
        '
        Me.lblDepartureDate.Location = New System.Drawing.Point(171, 77)
        Me.lblDepartureDate.Name = "lblDepartureDate"
        Me.lblDepartureDate.Size = New System.Drawing.Size(75, 13)
        Me.lblDepartureDate.TabIndex = 10
        Me.lblDepartureDate.Text = "Departure Date"
        '
        'lblCurrentPropertyName
        '
        Me.lblCurrentPropertyName.Location = New System.Drawing.Point(171, 163)
        Me.lblCurrentPropertyName.Name = "lblCurrentPropertyName"
        Me.lblCurrentPropertyName.Size = New System.Drawing.Size(90, 13)
        Me.lblCurrentPropertyName.TabIndex = 3
        Me.lblCurrentPropertyName.Text = "Lakeside Retreat"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(27, 163)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl5.TabIndex = 11
        Me.LabelControl5.Text = "Name"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(18, 77)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl8.TabIndex = 9
        Me.LabelControl8.Text = "Departure Date"
        '
        'lblBookingAOACategory
        '
        Me.lblBookingAOACategory.Location = New System.Drawing.Point(171, 115)
        Me.lblBookingAOACategory.Name = "lblBookingAOACategory"
        Me.lblBookingAOACategory.Size = New System.Drawing.Size(70, 13)
        Me.lblBookingAOACategory.TabIndex = 8
        Me.lblBookingAOACategory.Text = "AOA Category"
        '
        'lblGuestName
        '
        Me.lblGuestName.Location = New System.Drawing.Point(171, 96)
        Me.lblGuestName.Name = "lblGuestName"
        Me.lblGuestName.Size = New System.Drawing.Size(58, 13)
        Me.lblGuestName.TabIndex = 7
        Me.lblGuestName.Text = "Guest Name"
        '
        'lblArrivalDate
        '
        Me.lblArrivalDate.Location = New System.Drawing.Point(171, 58)
        Me.lblArrivalDate.Name = "lblArrivalDate"
        Me.lblArrivalDate.Size = New System.Drawing.Size(57, 13)
        Me.lblArrivalDate.TabIndex = 6
        Me.lblArrivalDate.Text = "Arrival Date"
        '
        'lblBookingID
        '
        Me.lblBookingID.Location = New System.Drawing.Point(171, 39)
        Me.lblBookingID.Name = "lblBookingID"
        Me.lblBookingID.Size = New System.Drawing.Size(51, 13)
        Me.lblBookingID.TabIndex = 5
        Me.lblBookingID.Text = "Booking ID"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(18, 115)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Booking AOA Category"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(18, 96)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Guest Name"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(18, 58)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Arrival Date"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridProperties)
        Me.GroupControl2.Location = New System.Drawing.Point(406, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(397, 380)
        Me.GroupControl2.TabIndex = 13
        Me.GroupControl2.Text = "Select property to move booking to"
        '
        'GridProperties
        '
        Me.GridProperties.DataSource = Me.BSProperties
        Me.GridProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProperties.Location = New System.Drawing.Point(2, 21)
        Me.GridProperties.MainView = Me.GridViewProperties
        Me.GridProperties.Name = "GridProperties"
        Me.GridProperties.Size = New System.Drawing.Size(393, 357)
        Me.GridProperties.TabIndex = 0
        Me.GridProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewProperties})
        '
        'GridViewProperties
        '
        Me.GridViewProperties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPropertyID, Me.colMCPropertyName, Me.colAOACategory, Me.colRankChangeDescription, Me.colBedrooms, Me.colAOARank})
        Me.GridViewProperties.GridControl = Me.GridProperties
        Me.GridViewProperties.Name = "GridViewProperties"
        Me.GridViewProperties.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewProperties.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewProperties.OptionsView.ShowAutoFilterRow = True
        Me.GridViewProperties.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colAOARank, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colPropertyID
        '
        Me.colPropertyID.Caption = "ID"
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.OptionsColumn.AllowEdit = False
        Me.colPropertyID.OptionsColumn.AllowFocus = False
        Me.colPropertyID.OptionsColumn.FixedWidth = True
        Me.colPropertyID.Visible = True
        Me.colPropertyID.VisibleIndex = 0
        Me.colPropertyID.Width = 66
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowEdit = False
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.OptionsColumn.FixedWidth = True
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 1
        Me.colMCPropertyName.Width = 99
        '
        'colAOACategory
        '
        Me.colAOACategory.Caption = "Category"
        Me.colAOACategory.FieldName = "AOACategory"
        Me.colAOACategory.Name = "colAOACategory"
        Me.colAOACategory.OptionsColumn.AllowEdit = False
        Me.colAOACategory.OptionsColumn.AllowFocus = False
        Me.colAOACategory.OptionsColumn.ReadOnly = True
        Me.colAOACategory.Visible = True
        Me.colAOACategory.VisibleIndex = 2
        Me.colAOACategory.Width = 107
        '
        'colRankChangeDescription
        '
        Me.colRankChangeDescription.Caption = "UG / DG"
        Me.colRankChangeDescription.FieldName = "RankChangeDescription"
        Me.colRankChangeDescription.Name = "colRankChangeDescription"
        Me.colRankChangeDescription.OptionsColumn.AllowEdit = False
        Me.colRankChangeDescription.OptionsColumn.AllowFocus = False
        Me.colRankChangeDescription.OptionsColumn.FixedWidth = True
        Me.colRankChangeDescription.Visible = True
        Me.colRankChangeDescription.VisibleIndex = 3
        Me.colRankChangeDescription.Width = 90
        '
        'colBedrooms
        '
        Me.colBedrooms.Caption = "Bedrooms"
        Me.colBedrooms.FieldName = "Bedrooms"
        Me.colBedrooms.Name = "colBedrooms"
        Me.colBedrooms.OptionsColumn.AllowEdit = False
        Me.colBedrooms.OptionsColumn.AllowFocus = False
        '
        'colAOARank
        '
        Me.colAOARank.Caption = "Rank"
        Me.colAOARank.FieldName = "AOARank"
        Me.colAOARank.Name = "colAOARank"
        Me.colAOARank.OptionsColumn.AllowEdit = False
        Me.colAOARank.OptionsColumn.AllowFocus = False
        '
        'btnMove
        '
        Me.btnMove.Enabled = False
        Me.btnMove.Image = CType(resources.GetObject("btnMove.Image"), System.Drawing.Image)
        Me.btnMove.Location = New System.Drawing.Point(732, 388)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(71, 30)
        Me.btnMove.TabIndex = 14
        Me.btnMove.Text = "Move"
        '
        'frmMoveAOABooking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(806, 422)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnMove)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmMoveAOABooking"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Move Booking"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblCurrentAOACategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDepartureDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrentPropertyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBookingAOACategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGuestName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblArrivalDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBookingID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridProperties As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSProperties As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewProperties As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPropertyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAOACategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRankChangeDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBedrooms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAOARank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnMove As DevExpress.XtraEditors.SimpleButton
End Class
