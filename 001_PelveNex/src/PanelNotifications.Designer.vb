<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelNotifications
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelNotifications))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colRead = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BSNotifications = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewNotifications = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBookingID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colURL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPopup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BW = New System.ComponentModel.BackgroundWorker()
        Me.txtMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tbMessage = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlLink = New DevExpress.XtraEditors.PanelControl()
        Me.link1 = New System.Windows.Forms.LinkLabel()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.tbSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.ckPlaySounds = New DevExpress.XtraEditors.CheckEdit()
        Me.txtMaxNotifications = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPolling = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSNotifications, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewNotifications, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tbMessage.SuspendLayout()
        CType(Me.pnlLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLink.SuspendLayout()
        Me.tbSettings.SuspendLayout()
        CType(Me.ckPlaySounds.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxNotifications.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colRead
        '
        Me.colRead.Caption = "Read"
        Me.colRead.FieldName = "Read"
        Me.colRead.Name = "colRead"
        Me.colRead.OptionsColumn.AllowFocus = False
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.BSNotifications
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewNotifications
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(246, 416)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewNotifications})
        '
        'BSNotifications
        '
        '
        'GridViewNotifications
        '
        Me.GridViewNotifications.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colType, Me.colDate, Me.colSubject, Me.colRead, Me.colBookingID, Me.colURL, Me.colPopup})
        Me.GridViewNotifications.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colRead
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = False
        Me.GridViewNotifications.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridViewNotifications.GridControl = Me.GridControl1
        Me.GridViewNotifications.Name = "GridViewNotifications"
        Me.GridViewNotifications.OptionsBehavior.Editable = False
        Me.GridViewNotifications.OptionsCustomization.AllowSort = False
        Me.GridViewNotifications.OptionsView.ShowAutoFilterRow = True
        Me.GridViewNotifications.OptionsView.ShowGroupPanel = False
        Me.GridViewNotifications.PreviewIndent = 15
        Me.GridViewNotifications.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDate, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colType
        '
        Me.colType.Caption = " "
        Me.colType.FieldName = "Type"
        Me.colType.Name = "colType"
        Me.colType.OptionsColumn.AllowFocus = False
        Me.colType.OptionsColumn.FixedWidth = True
        Me.colType.OptionsFilter.AllowAutoFilter = False
        Me.colType.OptionsFilter.AllowFilter = False
        Me.colType.Visible = True
        Me.colType.VisibleIndex = 0
        Me.colType.Width = 20
        '
        'colDate
        '
        Me.colDate.Caption = "Date"
        Me.colDate.FieldName = "DateAdded"
        Me.colDate.Name = "colDate"
        Me.colDate.OptionsColumn.AllowFocus = False
        Me.colDate.OptionsColumn.FixedWidth = True
        Me.colDate.Visible = True
        Me.colDate.VisibleIndex = 1
        Me.colDate.Width = 95
        '
        'colSubject
        '
        Me.colSubject.Caption = "Subject"
        Me.colSubject.FieldName = "Subject"
        Me.colSubject.Name = "colSubject"
        Me.colSubject.OptionsColumn.AllowFocus = False
        Me.colSubject.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colSubject.Visible = True
        Me.colSubject.VisibleIndex = 2
        Me.colSubject.Width = 942
        '
        'colBookingID
        '
        Me.colBookingID.Caption = "BookingID"
        Me.colBookingID.FieldName = "BookingID"
        Me.colBookingID.Name = "colBookingID"
        Me.colBookingID.OptionsColumn.AllowFocus = False
        '
        'colURL
        '
        Me.colURL.Caption = "URL"
        Me.colURL.FieldName = "URL"
        Me.colURL.Name = "colURL"
        Me.colURL.OptionsColumn.AllowFocus = False
        '
        'colPopup
        '
        Me.colPopup.Caption = "Popup"
        Me.colPopup.FieldName = "Popup"
        Me.colPopup.Name = "colPopup"
        Me.colPopup.OptionsColumn.ShowInCustomizationForm = False
        Me.colPopup.OptionsColumn.ShowInExpressionEditor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'BW
        '
        Me.BW.WorkerReportsProgress = True
        '
        'txtMemo
        '
        Me.txtMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMemo.EditValue = "Click a notification above to see message"
        Me.txtMemo.Location = New System.Drawing.Point(0, 0)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtMemo.Size = New System.Drawing.Size(240, 133)
        Me.txtMemo.TabIndex = 0
        Me.txtMemo.UseOptimizedRendering = True
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 416)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tbMessage
        Me.XtraTabControl1.Size = New System.Drawing.Size(246, 185)
        Me.XtraTabControl1.TabIndex = 3
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbMessage, Me.tbSettings})
        '
        'tbMessage
        '
        Me.tbMessage.Controls.Add(Me.txtMemo)
        Me.tbMessage.Controls.Add(Me.pnlLink)
        Me.tbMessage.Image = CType(resources.GetObject("tbMessage.Image"), System.Drawing.Image)
        Me.tbMessage.Name = "tbMessage"
        Me.tbMessage.Size = New System.Drawing.Size(240, 154)
        Me.tbMessage.Text = "Message"
        '
        'pnlLink
        '
        Me.pnlLink.Controls.Add(Me.link1)
        Me.pnlLink.Controls.Add(Me.LabelControl4)
        Me.pnlLink.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlLink.Location = New System.Drawing.Point(0, 133)
        Me.pnlLink.Name = "pnlLink"
        Me.pnlLink.Size = New System.Drawing.Size(240, 21)
        Me.pnlLink.TabIndex = 23
        Me.pnlLink.Visible = False
        '
        'link1
        '
        Me.link1.AutoSize = True
        Me.link1.BackColor = System.Drawing.Color.Transparent
        Me.link1.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.link1.Dock = System.Windows.Forms.DockStyle.Left
        Me.link1.ForeColor = System.Drawing.Color.White
        Me.link1.LinkColor = System.Drawing.SystemColors.HotTrack
        Me.link1.Location = New System.Drawing.Point(79, 2)
        Me.link1.Name = "link1"
        Me.link1.Size = New System.Drawing.Size(31, 13)
        Me.link1.TabIndex = 22
        Me.link1.TabStop = True
        Me.link1.Text = "Link1"
        '
        'LabelControl4
        '
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl4.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.LabelControl4.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl4.TabIndex = 23
        Me.LabelControl4.Text = "Click for details"
        '
        'tbSettings
        '
        Me.tbSettings.Controls.Add(Me.LabelControl6)
        Me.tbSettings.Controls.Add(Me.ckPlaySounds)
        Me.tbSettings.Controls.Add(Me.txtMaxNotifications)
        Me.tbSettings.Controls.Add(Me.LabelControl2)
        Me.tbSettings.Image = CType(resources.GetObject("tbSettings.Image"), System.Drawing.Image)
        Me.tbSettings.Name = "tbSettings"
        Me.tbSettings.Size = New System.Drawing.Size(240, 154)
        Me.tbSettings.Text = "Settings"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(94, 34)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl6.TabIndex = 7
        Me.LabelControl6.Text = "(25 - 300)"
        '
        'ckPlaySounds
        '
        Me.ckPlaySounds.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Global.PelveNex.My.MySettings.Default, "NotificationSounds", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckPlaySounds.EditValue = True
        Me.ckPlaySounds.Location = New System.Drawing.Point(15, 74)
        Me.ckPlaySounds.Name = "ckPlaySounds"
        Me.ckPlaySounds.Properties.Caption = "Play sound on new notification?"
        Me.ckPlaySounds.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPlaySounds.Size = New System.Drawing.Size(189, 19)
        Me.ckPlaySounds.TabIndex = 5
        '
        'txtMaxNotifications
        '
        Me.txtMaxNotifications.Location = New System.Drawing.Point(161, 27)
        Me.txtMaxNotifications.Name = "txtMaxNotifications"
        Me.txtMaxNotifications.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMaxNotifications.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMaxNotifications.Properties.Mask.EditMask = "[0-9]+"
        Me.txtMaxNotifications.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtMaxNotifications.Properties.Mask.ShowPlaceHolders = False
        Me.txtMaxNotifications.Size = New System.Drawing.Size(43, 20)
        Me.txtMaxNotifications.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(15, 19)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(127, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Max notifications to return"
        '
        'lblPolling
        '
        Me.lblPolling.Appearance.BackColor = System.Drawing.Color.LightYellow
        Me.lblPolling.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblPolling.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPolling.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblPolling.Location = New System.Drawing.Point(0, 0)
        Me.lblPolling.Name = "lblPolling"
        Me.lblPolling.Size = New System.Drawing.Size(246, 31)
        Me.lblPolling.TabIndex = 4
        Me.lblPolling.Text = "Checking for notifications ..."
        Me.lblPolling.Visible = False
        '
        'PanelNotifications
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblPolling)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "PanelNotifications"
        Me.Size = New System.Drawing.Size(246, 601)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSNotifications, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewNotifications, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tbMessage.ResumeLayout(False)
        CType(Me.pnlLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLink.ResumeLayout(False)
        Me.pnlLink.PerformLayout()
        Me.tbSettings.ResumeLayout(False)
        Me.tbSettings.PerformLayout()
        CType(Me.ckPlaySounds.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxNotifications.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSNotifications As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewNotifications As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BW As System.ComponentModel.BackgroundWorker
    Friend WithEvents colType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubject As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRead As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBookingID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbMessage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents link1 As System.Windows.Forms.LinkLabel
    Friend WithEvents tbSettings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaxNotifications As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPolling As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckPlaySounds As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlLink As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colPopup As DevExpress.XtraGrid.Columns.GridColumn

End Class
