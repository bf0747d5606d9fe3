<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewRecurringChargesAutoProcessingLog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewRecurringChargesAutoProcessingLog))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlViewLog = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLog = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDateProcessed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControlViewLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnClose)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 596)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(481, 34)
        Me.PanelControl1.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(417, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 34)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "OK"
        '
        'GridControlViewLog
        '
        Me.GridControlViewLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlViewLog.Location = New System.Drawing.Point(0, 0)
        Me.GridControlViewLog.MainView = Me.GridViewLog
        Me.GridControlViewLog.Name = "GridControlViewLog"
        Me.GridControlViewLog.Size = New System.Drawing.Size(481, 596)
        Me.GridControlViewLog.TabIndex = 1
        Me.GridControlViewLog.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLog})
        '
        'GridViewLog
        '
        Me.GridViewLog.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDateProcessed, Me.colPropertyID, Me.colMCPropertyName, Me.colAmount})
        Me.GridViewLog.GridControl = Me.GridControlViewLog
        Me.GridViewLog.GroupCount = 1
        Me.GridViewLog.Name = "GridViewLog"
        Me.GridViewLog.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewLog.OptionsBehavior.Editable = False
        Me.GridViewLog.OptionsView.ShowAutoFilterRow = True
        Me.GridViewLog.OptionsView.ShowGroupedColumns = True
        Me.GridViewLog.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDateProcessed, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colMCPropertyName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colDateProcessed
        '
        Me.colDateProcessed.Caption = "Date Processed"
        Me.colDateProcessed.DisplayFormat.FormatString = "d"
        Me.colDateProcessed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateProcessed.FieldName = "DateProcessed"
        Me.colDateProcessed.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.colDateProcessed.Name = "colDateProcessed"
        Me.colDateProcessed.OptionsColumn.AllowEdit = False
        Me.colDateProcessed.OptionsColumn.AllowFocus = False
        Me.colDateProcessed.OptionsColumn.FixedWidth = True
        Me.colDateProcessed.Visible = True
        Me.colDateProcessed.VisibleIndex = 0
        Me.colDateProcessed.Width = 100
        '
        'colPropertyID
        '
        Me.colPropertyID.Caption = "Property ID"
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.OptionsColumn.AllowEdit = False
        Me.colPropertyID.OptionsColumn.AllowFocus = False
        Me.colPropertyID.OptionsColumn.FixedWidth = True
        Me.colPropertyID.Width = 100
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property Name"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowEdit = False
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 2
        Me.colMCPropertyName.Width = 163
        '
        'colAmount
        '
        Me.colAmount.AppearanceCell.Options.UseTextOptions = True
        Me.colAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmount.Caption = "Amount"
        Me.colAmount.DisplayFormat.FormatString = "0.00"
        Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.OptionsColumn.AllowEdit = False
        Me.colAmount.OptionsColumn.AllowFocus = False
        Me.colAmount.OptionsColumn.FixedWidth = True
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 3
        '
        'frmViewRecurringChargesAutoProcessingLog
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(481, 630)
        Me.Controls.Add(Me.GridControlViewLog)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmViewRecurringChargesAutoProcessingLog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "View Recurring Charges Auto-Processing Log"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControlViewLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlViewLog As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewLog As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDateProcessed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
End Class
