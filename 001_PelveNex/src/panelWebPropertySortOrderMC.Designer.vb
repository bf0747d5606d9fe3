<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelWebPropertySortOrderMC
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
        Me.navProperties = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ckSortByAvailability = New DevExpress.XtraEditors.CheckEdit()
        Me.ckSortByList = New DevExpress.XtraEditors.CheckEdit()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        CType(Me.navProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ckSortByAvailability.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSortByList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'navProperties
        '
        Me.navProperties.ActiveGroup = Me.NavBarGroup1
        Me.navProperties.ContentButtonHint = Nothing
        Me.navProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.navProperties.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.navProperties.Location = New System.Drawing.Point(266, 0)
        Me.navProperties.Name = "navProperties"
        Me.navProperties.OptionsNavPane.ExpandedWidth = 291
        Me.navProperties.Size = New System.Drawing.Size(642, 609)
        Me.navProperties.TabIndex = 0
        Me.navProperties.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Sort Properties"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.SmallIconsText
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblInfo)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.ckSortByAvailability)
        Me.PanelControl1.Controls.Add(Me.ckSortByList)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(266, 609)
        Me.PanelControl1.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(10, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(243, 34)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Choose how you would like the properties to be initially sorted on your website."
        '
        'ckSortByAvailability
        '
        Me.ckSortByAvailability.Location = New System.Drawing.Point(20, 172)
        Me.ckSortByAvailability.Name = "ckSortByAvailability"
        Me.ckSortByAvailability.Properties.Caption = "Sort based on availability"
        Me.ckSortByAvailability.Properties.RadioGroupIndex = 1
        Me.ckSortByAvailability.Size = New System.Drawing.Size(188, 19)
        Me.ckSortByAvailability.TabIndex = 1
        Me.ckSortByAvailability.TabStop = False
        '
        'ckSortByList
        '
        Me.ckSortByList.EditValue = True
        Me.ckSortByList.Location = New System.Drawing.Point(20, 81)
        Me.ckSortByList.Name = "ckSortByList"
        Me.ckSortByList.Properties.Caption = "Sort based on list to the right"
        Me.ckSortByList.Properties.RadioGroupIndex = 1
        Me.ckSortByList.Size = New System.Drawing.Size(188, 19)
        Me.ckSortByList.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.Options.UseTextOptions = True
        Me.lblInfo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInfo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInfo.Location = New System.Drawing.Point(44, 108)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(209, 49)
        Me.lblInfo.TabIndex = 3
        Me.lblInfo.Text = "Use the list to the right to drag-and-drop properties in to the required display o" & _
    "rder."
        '
        'panelWebPropertySortOrderMC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.navProperties)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "panelWebPropertySortOrderMC"
        Me.Size = New System.Drawing.Size(908, 609)
        CType(Me.navProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ckSortByAvailability.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSortByList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents navProperties As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ckSortByAvailability As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckSortByList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl

End Class
