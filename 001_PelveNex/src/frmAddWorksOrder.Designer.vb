<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddWorksOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddWorksOrder))
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblToptext = New DevExpress.XtraEditors.LabelControl()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtComments = New DevExpress.XtraEditors.MemoEdit()
        Me.ckWOVisibleToOwner = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.dteFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckWOVisibleToOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.navWorksOrderAdd20
        Me.btnAdd.Location = New System.Drawing.Point(408, 314)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(73, 29)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Add"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = My.Resources.Resources.navWorksOrderDelete20
        Me.btnCancel.Location = New System.Drawing.Point(329, 314)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(73, 29)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'lblToptext
        '
        Me.lblToptext.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblToptext.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblToptext.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblToptext.Location = New System.Drawing.Point(221, 12)
        Me.lblToptext.Name = "lblToptext"
        Me.lblToptext.Size = New System.Drawing.Size(260, 64)
        Me.lblToptext.TabIndex = 2
        Me.lblToptext.Text = "Use this form to add a new works order. By default this will not be visible to the" & _
    " owner, but you can change this in the works order list after you have added this" & _
    "."
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Location = New System.Drawing.Point(221, 101)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Size = New System.Drawing.Size(124, 20)
        Me.dteFrom.TabIndex = 3
        Me.dteFrom.ToolTip = "Enter date you would like this request to be carried out"
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Location = New System.Drawing.Point(357, 101)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteTo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteTo.Size = New System.Drawing.Size(124, 20)
        Me.dteTo.TabIndex = 4
        Me.dteTo.ToolTip = "Enter the latest date that this request must be completed"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(222, 82)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Due / Start Date"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(357, 82)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "End Date"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(222, 128)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "Subject"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(222, 148)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Properties.MaxLength = 50
        Me.txtSubject.Properties.NullValuePrompt = "Enter brief description of task"
        Me.txtSubject.Size = New System.Drawing.Size(259, 20)
        Me.txtSubject.TabIndex = 8
        Me.txtSubject.ToolTip = "Enter a short description of request"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(221, 174)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl5.TabIndex = 9
        Me.LabelControl5.Text = "Comments"
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(221, 193)
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Properties.NullValuePrompt = "Enter detailed description or comments if applicable"
        Me.txtComments.Size = New System.Drawing.Size(259, 73)
        Me.txtComments.TabIndex = 10
        Me.txtComments.ToolTip = "Enter full details if required"
        '
        'ckWOVisibleToOwner
        '
        Me.ckWOVisibleToOwner.Location = New System.Drawing.Point(224, 284)
        Me.ckWOVisibleToOwner.Name = "ckWOVisibleToOwner"
        Me.ckWOVisibleToOwner.Properties.Caption = "Visible To Owner?"
        Me.ckWOVisibleToOwner.Size = New System.Drawing.Size(210, 19)
        Me.ckWOVisibleToOwner.TabIndex = 11
        '
        'frmAddWorksOrder
        '
        Me.AcceptButton = Me.btnAdd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = My.Resources.Resources.DialogBox
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(492, 359)
        Me.Controls.Add(Me.ckWOVisibleToOwner)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.dteTo)
        Me.Controls.Add(Me.dteFrom)
        Me.Controls.Add(Me.lblToptext)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddWorksOrder"
        Me.ShowInTaskbar = False
        Me.Text = "Add Task / Works Order"
        CType(Me.dteFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckWOVisibleToOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblToptext As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtComments As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ckWOVisibleToOwner As DevExpress.XtraEditors.CheckEdit
End Class
