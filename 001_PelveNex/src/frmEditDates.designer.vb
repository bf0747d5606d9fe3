Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditDates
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
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dteArrive = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dteDepart = New DevExpress.XtraEditors.DateEdit()
        Me.lblNights = New DevExpress.XtraEditors.LabelControl()
        Me.lblGuest = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dteArrive.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteArrive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDepart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDepart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(402, 162)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 26)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "Accept"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(326, 162)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 26)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'dteArrive
        '
        Me.dteArrive.EditValue = Nothing
        Me.dteArrive.Location = New System.Drawing.Point(251, 58)
        Me.dteArrive.Name = "dteArrive"
        Me.dteArrive.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteArrive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteArrive.Properties.DisplayFormat.FormatString = "MMM dd, yyyy (ddd)"
        Me.dteArrive.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dteArrive.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteArrive.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteArrive.Size = New System.Drawing.Size(221, 20)
        Me.dteArrive.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(251, 39)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Arrive"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(251, 84)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Depart"
        '
        'dteDepart
        '
        Me.dteDepart.EditValue = Nothing
        Me.dteDepart.Location = New System.Drawing.Point(251, 103)
        Me.dteDepart.Name = "dteDepart"
        Me.dteDepart.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteDepart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDepart.Properties.DisplayFormat.FormatString = "MMM dd, yyyy (ddd)"
        Me.dteDepart.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dteDepart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteDepart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDepart.Size = New System.Drawing.Size(221, 20)
        Me.dteDepart.TabIndex = 4
        '
        'lblNights
        '
        Me.lblNights.Location = New System.Drawing.Point(251, 129)
        Me.lblNights.Name = "lblNights"
        Me.lblNights.Size = New System.Drawing.Size(34, 13)
        Me.lblNights.TabIndex = 6
        Me.lblNights.Text = "Nights:"
        '
        'lblGuest
        '
        Me.lblGuest.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGuest.Location = New System.Drawing.Point(251, 11)
        Me.lblGuest.Name = "lblGuest"
        Me.lblGuest.Size = New System.Drawing.Size(36, 13)
        Me.lblGuest.TabIndex = 7
        Me.lblGuest.Text = "Guest:"
        '
        'frmEditDates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = My.Resources.Resources.DialogBox
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(491, 204)
        Me.Controls.Add(Me.lblGuest)
        Me.Controls.Add(Me.lblNights)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.dteDepart)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.dteArrive)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEditDates"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Dates"
        CType(Me.dteArrive.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteArrive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDepart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDepart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dteArrive As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteDepart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblNights As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGuest As DevExpress.XtraEditors.LabelControl
End Class
