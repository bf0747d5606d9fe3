<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelInventories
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
        Me.BSInventory = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridInventory = New DevExpress.XtraGrid.GridControl()
        Me.GridViewInventory = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colInventoryItem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCComments = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemOK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddItem = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteItem = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.BSInventory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridInventory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewInventory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BSInventory
        '
        '
        'GridInventory
        '
        Me.GridInventory.DataSource = Me.BSInventory
        Me.GridInventory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridInventory.Location = New System.Drawing.Point(0, 0)
        Me.GridInventory.MainView = Me.GridViewInventory
        Me.GridInventory.Name = "GridInventory"
        Me.GridInventory.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemMemoEdit1})
        Me.GridInventory.Size = New System.Drawing.Size(743, 373)
        Me.GridInventory.TabIndex = 0
        Me.GridInventory.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewInventory, Me.GridView2})
        '
        'GridViewInventory
        '
        Me.GridViewInventory.Appearance.ViewCaption.Options.UseTextOptions = True
        Me.GridViewInventory.Appearance.ViewCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.GridViewInventory.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colInventoryItem, Me.colMCPropertyName, Me.colMCComments, Me.colItemOK})
        Me.GridViewInventory.GridControl = Me.GridInventory
        Me.GridViewInventory.Name = "GridViewInventory"
        Me.GridViewInventory.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewInventory.OptionsCustomization.AllowFilter = False
        Me.GridViewInventory.OptionsCustomization.AllowRowSizing = True
        Me.GridViewInventory.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewInventory.OptionsView.RowAutoHeight = True
        Me.GridViewInventory.OptionsView.ShowAutoFilterRow = True
        Me.GridViewInventory.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewInventory.OptionsView.ShowViewCaption = True
        Me.GridViewInventory.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colInventoryItem, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridViewInventory.ViewCaption = "Inventory Check List - No Property Selected"
        '
        'colInventoryItem
        '
        Me.colInventoryItem.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colInventoryItem.FieldName = "InventoryItem"
        Me.colInventoryItem.Name = "colInventoryItem"
        Me.colInventoryItem.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colInventoryItem.Visible = True
        Me.colInventoryItem.VisibleIndex = 0
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.ShowInCustomizationForm = False
        Me.colMCPropertyName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 1
        '
        'colMCComments
        '
        Me.colMCComments.Caption = "MC's Comments"
        Me.colMCComments.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colMCComments.FieldName = "MCComments"
        Me.colMCComments.Name = "colMCComments"
        Me.colMCComments.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colMCComments.Visible = True
        Me.colMCComments.VisibleIndex = 2
        '
        'colItemOK
        '
        Me.colItemOK.AppearanceCell.Options.UseTextOptions = True
        Me.colItemOK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colItemOK.AppearanceHeader.Options.UseTextOptions = True
        Me.colItemOK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colItemOK.Caption = "Item OK?"
        Me.colItemOK.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colItemOK.FieldName = "ItemOK"
        Me.colItemOK.Name = "colItemOK"
        Me.colItemOK.Visible = True
        Me.colItemOK.VisibleIndex = 3
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridInventory
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnPrint)
        Me.PanelControl1.Controls.Add(Me.btnAddItem)
        Me.PanelControl1.Controls.Add(Me.btnDeleteItem)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 373)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(743, 32)
        Me.PanelControl1.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrint.Location = New System.Drawing.Point(663, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 32)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "Print"
        '
        'btnAddItem
        '
        Me.btnAddItem.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddItem.Image = My.Resources.Resources.navAddInventoryItem20
        Me.btnAddItem.Location = New System.Drawing.Point(80, 0)
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Size = New System.Drawing.Size(80, 32)
        Me.btnAddItem.TabIndex = 1
        Me.btnAddItem.Text = "Add New"
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteItem.Image = My.Resources.Resources.navDeleteInventoryItem20
        Me.btnDeleteItem.Location = New System.Drawing.Point(0, 0)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(80, 32)
        Me.btnDeleteItem.TabIndex = 0
        Me.btnDeleteItem.Text = "Delete"
        '
        'PanelInventories
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridInventory)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "PanelInventories"
        Me.Size = New System.Drawing.Size(743, 405)
        CType(Me.BSInventory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridInventory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewInventory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BSInventory As System.Windows.Forms.BindingSource
    Friend WithEvents GridInventory As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewInventory As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colInventoryItem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCComments As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemOK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnDeleteItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddItem As DevExpress.XtraEditors.SimpleButton

End Class
