<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailAllOwnerAccounts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmailAllOwnerAccounts))
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.gleNewsLetter = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMonthEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.lstAccountsToProcess = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.BSOwnerAccounts = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumberofProps = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPropertiesSelected = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.ckCopyEmailToMC = New DevExpress.XtraEditors.CheckEdit()
        Me.ckReadReceipt = New DevExpress.XtraEditors.CheckEdit()
        Me.ckDeliveryReceipt = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.gleNewsLetter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstAccountsToProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSOwnerAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCopyEmailToMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckReadReceipt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDeliveryReceipt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.navCancel16
        Me.btnCancel.Location = New System.Drawing.Point(319, 318)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 29)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        '
        'btnEmail
        '
        Me.btnEmail.Enabled = False
        Me.btnEmail.Image = My.Resources.Resources.NavEditUser
        Me.btnEmail.Location = New System.Drawing.Point(407, 318)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(77, 29)
        Me.btnEmail.TabIndex = 1
        Me.btnEmail.Text = "Email All"
        '
        'gleNewsLetter
        '
        Me.gleNewsLetter.EditValue = "0"
        Me.gleNewsLetter.Location = New System.Drawing.Point(256, 12)
        Me.gleNewsLetter.Name = "gleNewsLetter"
        Me.gleNewsLetter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleNewsLetter.Properties.DisplayMember = "TemplateName"
        Me.gleNewsLetter.Properties.NullText = ""
        Me.gleNewsLetter.Properties.NullValuePrompt = "[Select Template]"
        Me.gleNewsLetter.Properties.NullValuePromptShowForEmptyValue = True
        Me.gleNewsLetter.Properties.PopupFormSize = New System.Drawing.Size(0, 60)
        Me.gleNewsLetter.Properties.ValueMember = "ID"
        Me.gleNewsLetter.Properties.View = Me.GridLookUpEdit1View
        Me.gleNewsLetter.Size = New System.Drawing.Size(229, 20)
        Me.gleNewsLetter.TabIndex = 4
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsCustomization.AllowFilter = False
        Me.GridLookUpEdit1View.OptionsCustomization.AllowGroup = False
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Template"
        Me.GridColumn6.FieldName = "TemplateName"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(206, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Template"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(206, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Month / Year Selected:"
        '
        'lblMonthEndDate
        '
        Me.lblMonthEndDate.Location = New System.Drawing.Point(371, 38)
        Me.lblMonthEndDate.Name = "lblMonthEndDate"
        Me.lblMonthEndDate.Size = New System.Drawing.Size(44, 13)
        Me.lblMonthEndDate.TabIndex = 6
        Me.lblMonthEndDate.Text = "Jan 2000"
        '
        'lstAccountsToProcess
        '
        Me.lstAccountsToProcess.CheckOnClick = True
        Me.lstAccountsToProcess.DataSource = Me.BSOwnerAccounts
        Me.lstAccountsToProcess.DisplayMember = "MCPropertyName"
        Me.lstAccountsToProcess.Location = New System.Drawing.Point(206, 76)
        Me.lstAccountsToProcess.Name = "lstAccountsToProcess"
        Me.lstAccountsToProcess.Size = New System.Drawing.Size(278, 168)
        Me.lstAccountsToProcess.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.lstAccountsToProcess.TabIndex = 7
        Me.lstAccountsToProcess.ValueMember = "ID"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(206, 57)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(132, 13)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Total number of properties:"
        '
        'lblNumberofProps
        '
        Me.lblNumberofProps.Location = New System.Drawing.Point(371, 57)
        Me.lblNumberofProps.Name = "lblNumberofProps"
        Me.lblNumberofProps.Size = New System.Drawing.Size(6, 13)
        Me.lblNumberofProps.TabIndex = 9
        Me.lblNumberofProps.Text = "0"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(206, 250)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(149, 13)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "Number of properties selected:"
        '
        'lblPropertiesSelected
        '
        Me.lblPropertiesSelected.Location = New System.Drawing.Point(371, 250)
        Me.lblPropertiesSelected.Name = "lblPropertiesSelected"
        Me.lblPropertiesSelected.Size = New System.Drawing.Size(6, 13)
        Me.lblPropertiesSelected.TabIndex = 11
        Me.lblPropertiesSelected.Text = "0"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(410, 250)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(62, 13)
        Me.lblStatus.TabIndex = 12
        Me.lblStatus.Text = "Processed: 0"
        Me.lblStatus.Visible = False
        '
        'ckCopyEmailToMC
        '
        Me.ckCopyEmailToMC.Location = New System.Drawing.Point(334, 285)
        Me.ckCopyEmailToMC.Name = "ckCopyEmailToMC"
        Me.ckCopyEmailToMC.Properties.Caption = "Copy each email to you?"
        Me.ckCopyEmailToMC.Size = New System.Drawing.Size(151, 19)
        Me.ckCopyEmailToMC.TabIndex = 13
        '
        'ckReadReceipt
        '
        Me.ckReadReceipt.Location = New System.Drawing.Point(204, 269)
        Me.ckReadReceipt.Name = "ckReadReceipt"
        Me.ckReadReceipt.Properties.Caption = "Read receipt?"
        Me.ckReadReceipt.Size = New System.Drawing.Size(103, 19)
        Me.ckReadReceipt.TabIndex = 14
        '
        'ckDeliveryReceipt
        '
        Me.ckDeliveryReceipt.Location = New System.Drawing.Point(204, 285)
        Me.ckDeliveryReceipt.Name = "ckDeliveryReceipt"
        Me.ckDeliveryReceipt.Properties.Caption = "Delivery receipt?"
        Me.ckDeliveryReceipt.Size = New System.Drawing.Size(112, 19)
        Me.ckDeliveryReceipt.TabIndex = 15
        '
        'frmEmailAllOwnerAccounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = My.Resources.Resources.DialogBox
        Me.ClientSize = New System.Drawing.Size(497, 359)
        Me.ControlBox = False
        Me.Controls.Add(Me.ckDeliveryReceipt)
        Me.Controls.Add(Me.ckReadReceipt)
        Me.Controls.Add(Me.ckCopyEmailToMC)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblPropertiesSelected)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.lblNumberofProps)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.lstAccountsToProcess)
        Me.Controls.Add(Me.lblMonthEndDate)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.gleNewsLetter)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.btnEmail)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmailAllOwnerAccounts"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Email All Owner Accounts"
        CType(Me.gleNewsLetter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstAccountsToProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSOwnerAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCopyEmailToMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckReadReceipt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDeliveryReceipt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gleNewsLetter As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMonthEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lstAccountsToProcess As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents BSOwnerAccounts As System.Windows.Forms.BindingSource
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumberofProps As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPropertiesSelected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckCopyEmailToMC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckReadReceipt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckDeliveryReceipt As DevExpress.XtraEditors.CheckEdit
End Class
