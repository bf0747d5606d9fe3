<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelSchedule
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
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.radShowProperties = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.sc1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.SS1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.BSSchedule = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSResources = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.radShowProperties.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.radShowProperties)
        Me.pnlTop.Controls.Add(Me.LabelControl1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(962, 38)
        Me.pnlTop.TabIndex = 0
        '
        'radShowProperties
        '
        Me.radShowProperties.EditValue = 0
        Me.radShowProperties.Location = New System.Drawing.Point(60, 5)
        Me.radShowProperties.Name = "radShowProperties"
        Me.radShowProperties.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All properties"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Selected property")})
        Me.radShowProperties.Size = New System.Drawing.Size(260, 28)
        Me.radShowProperties.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Show:"
        '
        'sc1
        '
        Me.sc1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
        Me.sc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sc1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        Me.sc1.Location = New System.Drawing.Point(0, 38)
        Me.sc1.Name = "sc1"
        Me.sc1.Size = New System.Drawing.Size(962, 513)
        Me.sc1.Start = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.sc1.Storage = Me.SS1
        Me.sc1.TabIndex = 1
        Me.sc1.Text = "SchedulerControl1"
        '
        'SS1
        '
        Me.SS1.Appointments.DataSource = Me.BSSchedule
        Me.SS1.Appointments.Mappings.AllDay = "AllDay"
        Me.SS1.Appointments.Mappings.Description = "Description"
        Me.SS1.Appointments.Mappings.End = "DateTo"
        Me.SS1.Appointments.Mappings.RecurrenceInfo = "RecurrenceInfo"
        Me.SS1.Appointments.Mappings.ReminderInfo = "ReminderInfo"
        Me.SS1.Appointments.Mappings.ResourceId = "VillaID"
        Me.SS1.Appointments.Mappings.Start = "DateFrom"
        Me.SS1.Appointments.Mappings.Subject = "Subject"
        Me.SS1.Appointments.Mappings.Type = "Type"
        Me.SS1.Resources.DataSource = Me.BSResources
        Me.SS1.Resources.Mappings.Caption = "MCPropertyName"
        Me.SS1.Resources.Mappings.Id = "ID"
        '
        'PanelSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sc1)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "PanelSchedule"
        Me.Size = New System.Drawing.Size(962, 551)
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.radShowProperties.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents radShowProperties As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sc1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SS1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents BSSchedule As System.Windows.Forms.BindingSource
    Friend WithEvents BSResources As System.Windows.Forms.BindingSource

End Class
