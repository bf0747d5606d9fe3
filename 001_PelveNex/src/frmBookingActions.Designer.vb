<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookingActions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBookingActions))
        Me.gridBookingActions = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBookingActions = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddBookingComment = New DevExpress.XtraEditors.SimpleButton()
        Me.dtAddBookingComment = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddBookingComment = New DevExpress.XtraEditors.TextEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gridBookingActions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookingActions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dtAddBookingComment.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAddBookingComment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddBookingComment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridBookingActions
        '
        Me.gridBookingActions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridBookingActions.Location = New System.Drawing.Point(0, 0)
        Me.gridBookingActions.MainView = Me.GridViewBookingActions
        Me.gridBookingActions.Name = "gridBookingActions"
        Me.gridBookingActions.Size = New System.Drawing.Size(580, 307)
        Me.gridBookingActions.TabIndex = 2
        Me.gridBookingActions.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookingActions})
        '
        'GridViewBookingActions
        '
        Me.GridViewBookingActions.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn20, Me.GridColumn21, Me.GridColumn29})
        Me.GridViewBookingActions.GridControl = Me.gridBookingActions
        Me.GridViewBookingActions.Name = "GridViewBookingActions"
        Me.GridViewBookingActions.OptionsBehavior.Editable = False
        Me.GridViewBookingActions.OptionsCustomization.AllowFilter = False
        Me.GridViewBookingActions.OptionsCustomization.AllowGroup = False
        Me.GridViewBookingActions.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBookingActions.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBookingActions.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewBookingActions.OptionsView.ShowGroupPanel = False
        Me.GridViewBookingActions.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn20, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn29, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Date"
        Me.GridColumn20.DisplayFormat.FormatString = "d"
        Me.GridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn20.FieldName = "ActionDate"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn20.OptionsColumn.FixedWidth = True
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 0
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Action"
        Me.GridColumn21.FieldName = "Comment"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 1
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "ID"
        Me.GridColumn29.FieldName = "ID"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnAddBookingComment)
        Me.PanelControl1.Controls.Add(Me.dtAddBookingComment)
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.LabelControl18)
        Me.PanelControl1.Controls.Add(Me.txtAddBookingComment)
        Me.PanelControl1.Controls.Add(Me.btnClose)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 307)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(580, 43)
        Me.PanelControl1.TabIndex = 3
        '
        'btnAddBookingComment
        '
        Me.btnAddBookingComment.Location = New System.Drawing.Point(411, 20)
        Me.btnAddBookingComment.Name = "btnAddBookingComment"
        Me.btnAddBookingComment.Size = New System.Drawing.Size(65, 17)
        Me.btnAddBookingComment.TabIndex = 8
        Me.btnAddBookingComment.Text = "Add"
        '
        'dtAddBookingComment
        '
        Me.dtAddBookingComment.EditValue = Nothing
        Me.dtAddBookingComment.Location = New System.Drawing.Point(12, 17)
        Me.dtAddBookingComment.Name = "dtAddBookingComment"
        Me.dtAddBookingComment.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtAddBookingComment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAddBookingComment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtAddBookingComment.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAddBookingComment.Size = New System.Drawing.Size(122, 20)
        Me.dtAddBookingComment.TabIndex = 7
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(12, 3)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl17.TabIndex = 6
        Me.LabelControl17.Text = "Date"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(147, 3)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl18.TabIndex = 5
        Me.LabelControl18.Text = "Comment"
        '
        'txtAddBookingComment
        '
        Me.txtAddBookingComment.Location = New System.Drawing.Point(147, 17)
        Me.txtAddBookingComment.Name = "txtAddBookingComment"
        Me.txtAddBookingComment.Properties.MaxLength = 100
        Me.txtAddBookingComment.Size = New System.Drawing.Size(258, 20)
        Me.txtAddBookingComment.TabIndex = 4
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Image = My.Resources.Resources.navClose
        Me.btnClose.Location = New System.Drawing.Point(507, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(73, 43)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'frmBookingActions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = My.MySettings.Default.BookingActionHistoryFormSize
        Me.Controls.Add(Me.gridBookingActions)
        Me.Controls.Add(Me.PanelControl1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ClientSize", My.MySettings.Default, "BookingActionHistoryFormSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(580, 300)
        Me.Name = "frmBookingActions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Booking Action History"
        CType(Me.gridBookingActions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookingActions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.dtAddBookingComment.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAddBookingComment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddBookingComment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gridBookingActions As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBookingActions As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtAddBookingComment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtAddBookingComment As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAddBookingComment As DevExpress.XtraEditors.SimpleButton
End Class
