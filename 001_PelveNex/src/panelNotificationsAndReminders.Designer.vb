<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelNotificationsAndReminders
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelNotificationsAndReminders))
        Me.gleBalanceDueTemplateID = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSEmailTemplates = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckSendAutoBalanceDueReminder = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCopyBalanceDueReminderTo = New DevExpress.XtraEditors.TextEdit()
        Me.radRemindEveryXHours = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.BSMC_Settings = New System.Windows.Forms.BindingSource(Me.components)
        Me.pnlReminders = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDefaultBalanceDueWeeks = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnClearNumWeeks = New DevExpress.XtraEditors.SimpleButton()
        Me.tabMain = New DevExpress.XtraTab.XtraTabControl()
        Me.tbBalanceDueReminders = New DevExpress.XtraTab.XtraTabPage()
        Me.tbScheduler = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlSchedule = New PelveNex.PanelSchedule()
        CType(Me.gleBalanceDueTemplateID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSEmailTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSendAutoBalanceDueReminder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCopyBalanceDueReminderTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radRemindEveryXHours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMC_Settings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlReminders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlReminders.SuspendLayout()
        CType(Me.txtDefaultBalanceDueWeeks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.tbBalanceDueReminders.SuspendLayout()
        Me.tbScheduler.SuspendLayout()
        Me.SuspendLayout()
        '
        'gleBalanceDueTemplateID
        '
        Me.gleBalanceDueTemplateID.Location = New System.Drawing.Point(147, 12)
        Me.gleBalanceDueTemplateID.Name = "gleBalanceDueTemplateID"
        Me.gleBalanceDueTemplateID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleBalanceDueTemplateID.Properties.DataSource = Me.BSEmailTemplates
        Me.gleBalanceDueTemplateID.Properties.DisplayMember = "TemplateName"
        Me.gleBalanceDueTemplateID.Properties.ValueMember = "ID"
        Me.gleBalanceDueTemplateID.Properties.View = Me.GridLookUpEdit1View
        Me.gleBalanceDueTemplateID.Size = New System.Drawing.Size(305, 20)
        Me.gleBalanceDueTemplateID.TabIndex = 0
        '
        'BSEmailTemplates
        '
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Select Template"
        Me.GridColumn1.FieldName = "TemplateName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'ckSendAutoBalanceDueReminder
        '
        Me.ckSendAutoBalanceDueReminder.Location = New System.Drawing.Point(20, 130)
        Me.ckSendAutoBalanceDueReminder.Name = "ckSendAutoBalanceDueReminder"
        Me.ckSendAutoBalanceDueReminder.Properties.Caption = "Enable automatic balance due emails? (you can override this on specific bookings)"
        Me.ckSendAutoBalanceDueReminder.Size = New System.Drawing.Size(424, 19)
        Me.ckSendAutoBalanceDueReminder.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(15, 51)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(216, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Copy balance reminders to this email address"
        '
        'txtCopyBalanceDueReminderTo
        '
        Me.txtCopyBalanceDueReminderTo.Location = New System.Drawing.Point(251, 48)
        Me.txtCopyBalanceDueReminderTo.Name = "txtCopyBalanceDueReminderTo"
        Me.txtCopyBalanceDueReminderTo.Properties.MaxLength = 75
        Me.txtCopyBalanceDueReminderTo.Size = New System.Drawing.Size(201, 20)
        Me.txtCopyBalanceDueReminderTo.TabIndex = 3
        '
        'radRemindEveryXHours
        '
        Me.radRemindEveryXHours.Location = New System.Drawing.Point(251, 89)
        Me.radRemindEveryXHours.Name = "radRemindEveryXHours"
        Me.radRemindEveryXHours.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Once only on balance due date"), New DevExpress.XtraEditors.Controls.RadioGroupItem(24, "Every day"), New DevExpress.XtraEditors.Controls.RadioGroupItem(48, "Every 2 days"), New DevExpress.XtraEditors.Controls.RadioGroupItem(72, "Every 3 days"), New DevExpress.XtraEditors.Controls.RadioGroupItem(96, "Every 4 days"), New DevExpress.XtraEditors.Controls.RadioGroupItem(120, "Every 5 days"), New DevExpress.XtraEditors.Controls.RadioGroupItem(144, "Every 6 days"), New DevExpress.XtraEditors.Controls.RadioGroupItem(168, "Every 7 days")})
        Me.radRemindEveryXHours.Size = New System.Drawing.Size(201, 153)
        Me.radRemindEveryXHours.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(16, 89)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(136, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Frequency of reminder email"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(15, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Select email template"
        '
        'pnlReminders
        '
        Me.pnlReminders.Controls.Add(Me.LabelControl3)
        Me.pnlReminders.Controls.Add(Me.gleBalanceDueTemplateID)
        Me.pnlReminders.Controls.Add(Me.LabelControl2)
        Me.pnlReminders.Controls.Add(Me.LabelControl1)
        Me.pnlReminders.Controls.Add(Me.radRemindEveryXHours)
        Me.pnlReminders.Controls.Add(Me.txtCopyBalanceDueReminderTo)
        Me.pnlReminders.Enabled = False
        Me.pnlReminders.Location = New System.Drawing.Point(22, 165)
        Me.pnlReminders.Name = "pnlReminders"
        Me.pnlReminders.Size = New System.Drawing.Size(473, 270)
        Me.pnlReminders.TabIndex = 7
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(22, 25)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(266, 13)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "Default number of weeks prior to arrival, balance is due"
        '
        'txtDefaultBalanceDueWeeks
        '
        Me.txtDefaultBalanceDueWeeks.Location = New System.Drawing.Point(294, 22)
        Me.txtDefaultBalanceDueWeeks.Name = "txtDefaultBalanceDueWeeks"
        Me.txtDefaultBalanceDueWeeks.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDefaultBalanceDueWeeks.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDefaultBalanceDueWeeks.Size = New System.Drawing.Size(42, 20)
        Me.txtDefaultBalanceDueWeeks.TabIndex = 9
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(392, 25)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(136, 13)
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "'Clear' to use property value"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(82, 48)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(400, 61)
        Me.LabelControl6.TabIndex = 11
        Me.LabelControl6.Text = resources.GetString("LabelControl6.Text")
        '
        'btnClearNumWeeks
        '
        Me.btnClearNumWeeks.Location = New System.Drawing.Point(343, 21)
        Me.btnClearNumWeeks.Name = "btnClearNumWeeks"
        Me.btnClearNumWeeks.Size = New System.Drawing.Size(43, 20)
        Me.btnClearNumWeeks.TabIndex = 12
        Me.btnClearNumWeeks.Text = "Clear"
        '
        'tabMain
        '
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Location = New System.Drawing.Point(0, 0)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedTabPage = Me.tbBalanceDueReminders
        Me.tabMain.Size = New System.Drawing.Size(967, 580)
        Me.tabMain.TabIndex = 13
        Me.tabMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbBalanceDueReminders, Me.tbScheduler})
        '
        'tbBalanceDueReminders
        '
        Me.tbBalanceDueReminders.Controls.Add(Me.LabelControl4)
        Me.tbBalanceDueReminders.Controls.Add(Me.btnClearNumWeeks)
        Me.tbBalanceDueReminders.Controls.Add(Me.ckSendAutoBalanceDueReminder)
        Me.tbBalanceDueReminders.Controls.Add(Me.LabelControl6)
        Me.tbBalanceDueReminders.Controls.Add(Me.pnlReminders)
        Me.tbBalanceDueReminders.Controls.Add(Me.LabelControl5)
        Me.tbBalanceDueReminders.Controls.Add(Me.txtDefaultBalanceDueWeeks)
        Me.tbBalanceDueReminders.Image = CType(resources.GetObject("tbBalanceDueReminders.Image"), System.Drawing.Image)
        Me.tbBalanceDueReminders.Name = "tbBalanceDueReminders"
        Me.tbBalanceDueReminders.Size = New System.Drawing.Size(962, 551)
        Me.tbBalanceDueReminders.Text = "Balance Due Reminders"
        '
        'tbScheduler
        '
        Me.tbScheduler.Controls.Add(Me.pnlSchedule)
        Me.tbScheduler.Image = CType(resources.GetObject("tbScheduler.Image"), System.Drawing.Image)
        Me.tbScheduler.Name = "tbScheduler"
        Me.tbScheduler.Size = New System.Drawing.Size(962, 551)
        Me.tbScheduler.Text = "Scheduler / Planner"
        '
        'pnlSchedule
        '
        Me.pnlSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSchedule.Location = New System.Drawing.Point(0, 0)
        Me.pnlSchedule.Name = "pnlSchedule"
        Me.pnlSchedule.Size = New System.Drawing.Size(962, 551)
        Me.pnlSchedule.TabIndex = 0
        '
        'panelNotificationsAndReminders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabMain)
        Me.Name = "panelBalanceDueReminders"
        Me.Size = New System.Drawing.Size(967, 580)
        CType(Me.gleBalanceDueTemplateID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSEmailTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSendAutoBalanceDueReminder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCopyBalanceDueReminderTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radRemindEveryXHours.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMC_Settings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlReminders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlReminders.ResumeLayout(False)
        Me.pnlReminders.PerformLayout()
        CType(Me.txtDefaultBalanceDueWeeks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.tbBalanceDueReminders.ResumeLayout(False)
        Me.tbBalanceDueReminders.PerformLayout()
        Me.tbScheduler.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gleBalanceDueTemplateID As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ckSendAutoBalanceDueReminder As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCopyBalanceDueReminderTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents radRemindEveryXHours As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BSMC_Settings As System.Windows.Forms.BindingSource
    Friend WithEvents BSEmailTemplates As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlReminders As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDefaultBalanceDueWeeks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClearNumWeeks As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbBalanceDueReminders As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbScheduler As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents pnlSchedule As PelveNex.PanelSchedule
End Class
