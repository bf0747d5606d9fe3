<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelIPRestrictions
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
        Me.ckRestrictIP = New DevExpress.XtraEditors.CheckEdit()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.txtIP = New DevExpress.XtraEditors.TextEdit()
        Me.grpIP = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.bsIP = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblCurrentIP = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ckRestrictIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIP.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ckRestrictIP
        '
        Me.ckRestrictIP.EditValue = 0
        Me.ckRestrictIP.Location = New System.Drawing.Point(29, 14)
        Me.ckRestrictIP.Name = "ckRestrictIP"
        Me.ckRestrictIP.Properties.Caption = "Restrict logon to the following IP Addresses?"
        Me.ckRestrictIP.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckRestrictIP.Properties.ValueChecked = -1
        Me.ckRestrictIP.Properties.ValueUnchecked = 0
        Me.ckRestrictIP.Size = New System.Drawing.Size(277, 18)
        Me.ckRestrictIP.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.Enabled = False
        Me.btnAdd.Image = My.Resources.Resources.navMcManageOwners16
        Me.btnAdd.Location = New System.Drawing.Point(166, 65)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(94, 25)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "Add"
        '
        'btnRemove
        '
        Me.btnRemove.Image = My.Resources.Resources.navDeleteContact16
        Me.btnRemove.Location = New System.Drawing.Point(166, 308)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(94, 25)
        Me.btnRemove.TabIndex = 3
        Me.btnRemove.Text = "Remove"
        '
        'txtIP
        '
        Me.txtIP.Location = New System.Drawing.Point(17, 65)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Properties.Mask.EditMask = "\d{1,3}\.\d{1,3}\.\d{1,3}\.\d{1,3}"
        Me.txtIP.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtIP.Properties.Mask.ShowPlaceHolders = False
        Me.txtIP.Size = New System.Drawing.Size(143, 20)
        Me.txtIP.TabIndex = 4
        '
        'grpIP
        '
        Me.grpIP.Controls.Add(Me.GridControl1)
        Me.grpIP.Controls.Add(Me.lblCurrentIP)
        Me.grpIP.Controls.Add(Me.txtIP)
        Me.grpIP.Controls.Add(Me.btnRemove)
        Me.grpIP.Controls.Add(Me.btnAdd)
        Me.grpIP.Enabled = False
        Me.grpIP.Location = New System.Drawing.Point(29, 47)
        Me.grpIP.Name = "grpIP"
        Me.grpIP.Size = New System.Drawing.Size(283, 351)
        Me.grpIP.TabIndex = 5
        Me.grpIP.Text = "IP Address Restrictions"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.bsIP
        Me.GridControl1.Location = New System.Drawing.Point(17, 91)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(143, 242)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "IPAddress"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn1.OptionsColumn.AllowShowHide = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.OptionsColumn.ShowCaption = False
        Me.GridColumn1.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        '
        'lblCurrentIP
        '
        Me.lblCurrentIP.Location = New System.Drawing.Point(17, 35)
        Me.lblCurrentIP.Name = "lblCurrentIP"
        Me.lblCurrentIP.Size = New System.Drawing.Size(191, 13)
        Me.lblCurrentIP.TabIndex = 6
        Me.lblCurrentIP.Text = "Your current IP address is: <obtaining>"
        '
        'panelIPRestrictions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpIP)
        Me.Controls.Add(Me.ckRestrictIP)
        Me.Name = "panelIPRestrictions"
        Me.Size = New System.Drawing.Size(406, 427)
        CType(Me.ckRestrictIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIP.ResumeLayout(False)
        Me.grpIP.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ckRestrictIP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtIP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpIP As DevExpress.XtraEditors.GroupControl
    Friend WithEvents bsIP As System.Windows.Forms.BindingSource
    Friend WithEvents lblCurrentIP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView

End Class
