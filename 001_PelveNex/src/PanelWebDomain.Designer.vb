<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelWebDomain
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
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSetDefaultDomain = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteDomainName = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddDomainName = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNewDomainName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControlDomainNames = New DevExpress.XtraGrid.GridControl()
        Me.BSDomainNames = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewDomainNames = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.btnAddDeleteDomain = New DevExpress.XtraEditors.SimpleButton()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtDomainName = New DevExpress.XtraEditors.TextEdit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.txtNewDomainName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlDomainNames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSDomainNames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDomainNames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomainName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.LabelControl4)
        Me.pnlControls.Controls.Add(Me.btnSetDefaultDomain)
        Me.pnlControls.Controls.Add(Me.btnDeleteDomainName)
        Me.pnlControls.Controls.Add(Me.btnAddDomainName)
        Me.pnlControls.Controls.Add(Me.txtNewDomainName)
        Me.pnlControls.Controls.Add(Me.LabelControl3)
        Me.pnlControls.Controls.Add(Me.LabelControl2)
        Me.pnlControls.Controls.Add(Me.LabelControl1)
        Me.pnlControls.Controls.Add(Me.GridControlDomainNames)
        Me.pnlControls.Controls.Add(Me.btnAddDeleteDomain)
        Me.pnlControls.Controls.Add(Me.Label63)
        Me.pnlControls.Controls.Add(Me.txtDomainName)
        Me.pnlControls.Location = New System.Drawing.Point(20, 18)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(536, 360)
        Me.pnlControls.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(165, 302)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(215, 45)
        Me.LabelControl4.TabIndex = 95
        Me.LabelControl4.Text = "Set a default domain name. This will be used as the link to your site in emails s" & _
    "uch as the Guest Quote email"
        '
        'btnSetDefaultDomain
        '
        Me.btnSetDefaultDomain.Image = My.Resources.Resources.navDirectionsSent20
        Me.btnSetDefaultDomain.Location = New System.Drawing.Point(398, 303)
        Me.btnSetDefaultDomain.Name = "btnSetDefaultDomain"
        Me.btnSetDefaultDomain.Size = New System.Drawing.Size(113, 21)
        Me.btnSetDefaultDomain.TabIndex = 94
        Me.btnSetDefaultDomain.Text = "Set as default"
        '
        'btnDeleteDomainName
        '
        Me.btnDeleteDomainName.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteDomainName.Location = New System.Drawing.Point(18, 304)
        Me.btnDeleteDomainName.Name = "btnDeleteDomainName"
        Me.btnDeleteDomainName.Size = New System.Drawing.Size(76, 20)
        Me.btnDeleteDomainName.TabIndex = 93
        Me.btnDeleteDomainName.Text = "Delete"
        '
        'btnAddDomainName
        '
        Me.btnAddDomainName.Enabled = False
        Me.btnAddDomainName.Image = My.Resources.Resources.navDomainName16
        Me.btnAddDomainName.Location = New System.Drawing.Point(398, 93)
        Me.btnAddDomainName.Name = "btnAddDomainName"
        Me.btnAddDomainName.Size = New System.Drawing.Size(70, 20)
        Me.btnAddDomainName.TabIndex = 92
        Me.btnAddDomainName.Text = "Add"
        '
        'txtNewDomainName
        '
        Me.txtNewDomainName.Location = New System.Drawing.Point(122, 93)
        Me.txtNewDomainName.Name = "txtNewDomainName"
        Me.txtNewDomainName.Properties.MaxLength = 50
        Me.txtNewDomainName.Size = New System.Drawing.Size(258, 20)
        Me.txtNewDomainName.TabIndex = 91
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(21, 96)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl3.TabIndex = 90
        Me.LabelControl3.Text = "Add domain name"
        '
        'LabelControl2
        '
        Me.LabelControl2.AllowHtmlString = True
        Me.LabelControl2.Location = New System.Drawing.Point(18, 21)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(487, 13)
        Me.LabelControl2.TabIndex = 89
        Me.LabelControl2.Text = "Enter the exact domain name as it should be typed in to the web browser. <b>Do no" & _
    "t include 'http://'</b>"
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(18, 44)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(493, 32)
        Me.LabelControl1.TabIndex = 88
        Me.LabelControl1.Text = "For each domain name listed you must set the DNS record <b>C-NAME</b> to point to" & _
    " <b>userwebs.sitehost.example</b> or the <b>A</b> record for a subdomain to <b>203.0.113" & _
    ".51</b>"
        '
        'GridControlDomainNames
        '
        Me.GridControlDomainNames.DataSource = Me.BSDomainNames
        Me.GridControlDomainNames.Location = New System.Drawing.Point(18, 129)
        Me.GridControlDomainNames.MainView = Me.GridViewDomainNames
        Me.GridControlDomainNames.Name = "GridControlDomainNames"
        Me.GridControlDomainNames.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControlDomainNames.Size = New System.Drawing.Size(493, 154)
        Me.GridControlDomainNames.TabIndex = 86
        Me.GridControlDomainNames.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDomainNames})
        '
        'GridViewDomainNames
        '
        Me.GridViewDomainNames.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.GridViewDomainNames.GridControl = Me.GridControlDomainNames
        Me.GridViewDomainNames.Name = "GridViewDomainNames"
        Me.GridViewDomainNames.OptionsBehavior.Editable = False
        Me.GridViewDomainNames.OptionsCustomization.AllowFilter = False
        Me.GridViewDomainNames.OptionsCustomization.AllowGroup = False
        Me.GridViewDomainNames.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewDomainNames.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewDomainNames.OptionsView.ShowGroupPanel = False
        Me.GridViewDomainNames.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Domain Name"
        Me.GridColumn1.FieldName = "DomainName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Default?"
        Me.GridColumn2.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn2.FieldName = "DefaultDomain"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'btnAddDeleteDomain
        '
        Me.btnAddDeleteDomain.Image = My.Resources.Resources.navDomainName16
        Me.btnAddDeleteDomain.Location = New System.Drawing.Point(339, 396)
        Me.btnAddDeleteDomain.Name = "btnAddDeleteDomain"
        Me.btnAddDeleteDomain.Size = New System.Drawing.Size(149, 28)
        Me.btnAddDeleteDomain.TabIndex = 83
        Me.btnAddDeleteDomain.Text = "Add Domain Name"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(32, 388)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(74, 13)
        Me.Label63.TabIndex = 81
        Me.Label63.Text = "Domain Name"
        '
        'txtDomainName
        '
        Me.txtDomainName.Location = New System.Drawing.Point(35, 404)
        Me.txtDomainName.Name = "txtDomainName"
        Me.txtDomainName.Properties.MaxLength = 50
        Me.txtDomainName.Size = New System.Drawing.Size(298, 20)
        Me.txtDomainName.TabIndex = 80
        '
        'PanelWebDomain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlControls)
        Me.Name = "PanelWebDomain"
        Me.Size = New System.Drawing.Size(1048, 746)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        CType(Me.txtNewDomainName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlDomainNames, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSDomainNames, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDomainNames, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomainName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtDomainName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAddDeleteDomain As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlDomainNames As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSDomainNames As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewDomainNames As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSetDefaultDomain As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDeleteDomainName As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddDomainName As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNewDomainName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

End Class
