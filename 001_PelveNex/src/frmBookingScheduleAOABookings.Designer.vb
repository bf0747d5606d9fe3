<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookingScheduleAOABookings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBookingScheduleAOABookings))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnScrollScheduleToFocussedDate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPaste = New DevExpress.XtraEditors.SimpleButton()
        Me.ckShowOnlyAvailableInScheduler = New DevExpress.XtraEditors.CheckEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.BSBookings = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBookings = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gleAOACategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBookingCategory = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gleProperty = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BSProperties = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ckShowOnlyAvailableInScheduler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleAOACategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnScrollScheduleToFocussedDate)
        Me.PanelControl1.Controls.Add(Me.btnPaste)
        Me.PanelControl1.Controls.Add(Me.ckShowOnlyAvailableInScheduler)
        Me.PanelControl1.Controls.Add(Me.btnClose)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 487)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(344, 62)
        Me.PanelControl1.TabIndex = 0
        '
        'btnScrollScheduleToFocussedDate
        '
        Me.btnScrollScheduleToFocussedDate.Image = CType(resources.GetObject("btnScrollScheduleToFocussedDate.Image"), System.Drawing.Image)
        Me.btnScrollScheduleToFocussedDate.Location = New System.Drawing.Point(7, 33)
        Me.btnScrollScheduleToFocussedDate.Name = "btnScrollScheduleToFocussedDate"
        Me.btnScrollScheduleToFocussedDate.Size = New System.Drawing.Size(69, 21)
        Me.btnScrollScheduleToFocussedDate.TabIndex = 3
        Me.btnScrollScheduleToFocussedDate.Text = "Scroll"
        '
        'btnPaste
        '
        Me.btnPaste.Image = CType(resources.GetObject("btnPaste.Image"), System.Drawing.Image)
        Me.btnPaste.Location = New System.Drawing.Point(211, 33)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(69, 21)
        Me.btnPaste.TabIndex = 2
        Me.btnPaste.Text = "Paste"
        '
        'ckShowOnlyAvailableInScheduler
        '
        Me.ckShowOnlyAvailableInScheduler.Location = New System.Drawing.Point(5, 8)
        Me.ckShowOnlyAvailableInScheduler.Name = "ckShowOnlyAvailableInScheduler"
        Me.ckShowOnlyAvailableInScheduler.Properties.Caption = "Show only available properties"
        Me.ckShowOnlyAvailableInScheduler.Size = New System.Drawing.Size(194, 19)
        Me.ckShowOnlyAvailableInScheduler.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(286, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(58, 62)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.BSBookings
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewBookings
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gleProperty, Me.gleAOACategory})
        Me.GridControl1.Size = New System.Drawing.Size(344, 487)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookings})
        '
        'GridViewBookings
        '
        Me.GridViewBookings.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridViewBookings.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.colBookingCategory, Me.colID, Me.colCode})
        Me.GridViewBookings.GridControl = Me.GridControl1
        Me.GridViewBookings.Name = "GridViewBookings"
        Me.GridViewBookings.OptionsBehavior.Editable = False
        Me.GridViewBookings.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBookings.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewBookings.OptionsView.ShowAutoFilterRow = True
        Me.GridViewBookings.OptionsView.ShowGroupPanel = False
        Me.GridViewBookings.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Columns.Add(Me.GridColumn1)
        Me.GridBand1.Columns.Add(Me.GridColumn4)
        Me.GridBand1.Columns.Add(Me.colCode)
        Me.GridBand1.Columns.Add(Me.colBookingCategory)
        Me.GridBand1.Columns.Add(Me.GridColumn5)
        Me.GridBand1.Columns.Add(Me.colID)
        Me.GridBand1.Columns.Add(Me.GridColumn2)
        Me.GridBand1.Columns.Add(Me.GridColumn3)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.OptionsBand.ShowCaption = False
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 301
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Guest"
        Me.GridColumn1.FieldName = "Name"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.Width = 146
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "AOA Cat"
        Me.GridColumn4.ColumnEdit = Me.gleAOACategory
        Me.GridColumn4.FieldName = "AOACategory"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.Width = 155
        '
        'gleAOACategory
        '
        Me.gleAOACategory.AutoHeight = False
        Me.gleAOACategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleAOACategory.DisplayMember = "Description"
        Me.gleAOACategory.Name = "gleAOACategory"
        Me.gleAOACategory.ValueMember = "ID"
        Me.gleAOACategory.View = Me.GridView1
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colCode
        '
        Me.colCode.Caption = "Code"
        Me.colCode.FieldName = "Code"
        Me.colCode.Name = "colCode"
        Me.colCode.OptionsColumn.AllowEdit = False
        Me.colCode.OptionsColumn.AllowFocus = False
        Me.colCode.RowIndex = 1
        Me.colCode.Visible = True
        Me.colCode.Width = 79
        '
        'colBookingCategory
        '
        Me.colBookingCategory.AppearanceCell.Options.UseBackColor = True
        Me.colBookingCategory.AppearanceCell.Options.UseForeColor = True
        Me.colBookingCategory.Caption = "Category"
        Me.colBookingCategory.FieldName = "BookingCategory"
        Me.colBookingCategory.Name = "colBookingCategory"
        Me.colBookingCategory.OptionsColumn.AllowEdit = False
        Me.colBookingCategory.OptionsColumn.AllowFocus = False
        Me.colBookingCategory.OptionsColumn.ShowInCustomizationForm = False
        Me.colBookingCategory.RowIndex = 1
        Me.colBookingCategory.Width = 80
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Property"
        Me.GridColumn5.ColumnEdit = Me.gleProperty
        Me.GridColumn5.FieldName = "VillaID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.RowIndex = 1
        Me.GridColumn5.Visible = True
        Me.GridColumn5.Width = 222
        '
        'gleProperty
        '
        Me.gleProperty.AutoHeight = False
        Me.gleProperty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleProperty.DisplayMember = "MCPropertyName"
        Me.gleProperty.Name = "gleProperty"
        Me.gleProperty.ValueMember = "ID"
        Me.gleProperty.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.AllowFocus = False
        Me.colID.RowIndex = 2
        Me.colID.Visible = True
        Me.colID.Width = 80
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Arrive"
        Me.GridColumn2.FieldName = "DateFrom"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.RowIndex = 2
        Me.GridColumn2.Visible = True
        Me.GridColumn2.Width = 101
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Depart"
        Me.GridColumn3.FieldName = "DateTo"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.RowIndex = 2
        Me.GridColumn3.Visible = True
        Me.GridColumn3.Width = 120
        '
        'frmBookingScheduleAOABookings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(344, 549)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximumSize = New System.Drawing.Size(360, 1200)
        Me.MinimumSize = New System.Drawing.Size(360, 34)
        Me.Name = "frmBookingScheduleAOABookings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Unallocated AOA Reservations"
        Me.TopMost = True
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ckShowOnlyAvailableInScheduler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleAOACategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BSBookings As System.Windows.Forms.BindingSource
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSProperties As System.Windows.Forms.BindingSource
    Friend WithEvents ckShowOnlyAvailableInScheduler As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnPaste As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridViewBookings As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBookingCategory As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gleProperty As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gleAOACategory As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnScrollScheduleToFocussedDate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

End Class
