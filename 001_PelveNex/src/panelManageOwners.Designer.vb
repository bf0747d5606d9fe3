<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelManageOwners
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
        Me.BSOwners = New System.Windows.Forms.BindingSource(Me.components)
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.gridOwners = New DevExpress.XtraGrid.GridControl()
        Me.GridViewOwners = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colUserName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelephone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colZipCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCountry = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BSOwners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.gridOwners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOwners, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMain.Controls.Add(Me.gridOwners)
        Me.pnlMain.Controls.Add(Me.LabelControl1)
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1000, 600)
        Me.pnlMain.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(6)
        Me.LabelControl1.Size = New System.Drawing.Size(370, 25)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Owners of your properties. Changes are saved with Save All."
        '
        'gridOwners
        '
        Me.gridOwners.DataSource = Me.BSOwners
        Me.gridOwners.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridOwners.Location = New System.Drawing.Point(0, 25)
        Me.gridOwners.MainView = Me.GridViewOwners
        Me.gridOwners.Name = "gridOwners"
        Me.gridOwners.Size = New System.Drawing.Size(1000, 575)
        Me.gridOwners.TabIndex = 1
        Me.gridOwners.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOwners})
        '
        'GridViewOwners
        '
        Me.GridViewOwners.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUserName, Me.colTitle, Me.colFirstName, Me.colLastName, Me.colEmail, Me.colTelephone, Me.colAddress1, Me.colCity, Me.colState, Me.colZipCode, Me.colCountry})
        Me.GridViewOwners.GridControl = Me.gridOwners
        Me.GridViewOwners.Name = "GridViewOwners"
        Me.GridViewOwners.OptionsCustomization.AllowGroup = False
        Me.GridViewOwners.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewOwners.OptionsView.ShowAutoFilterRow = True
        Me.GridViewOwners.OptionsView.ShowGroupPanel = False
        '
        'colUserName
        '
        Me.colUserName.Caption = "User Name"
        Me.colUserName.FieldName = "UserName"
        Me.colUserName.Name = "colUserName"
        Me.colUserName.OptionsColumn.AllowEdit = False
        Me.colUserName.Visible = True
        Me.colUserName.VisibleIndex = 0
        '
        'colTitle
        '
        Me.colTitle.Caption = "Title"
        Me.colTitle.FieldName = "Title"
        Me.colTitle.Name = "colTitle"
        Me.colTitle.Visible = True
        Me.colTitle.VisibleIndex = 1
        '
        'colFirstName
        '
        Me.colFirstName.Caption = "First Name"
        Me.colFirstName.FieldName = "FirstName"
        Me.colFirstName.Name = "colFirstName"
        Me.colFirstName.Visible = True
        Me.colFirstName.VisibleIndex = 2
        '
        'colLastName
        '
        Me.colLastName.Caption = "Last Name"
        Me.colLastName.FieldName = "LastName"
        Me.colLastName.Name = "colLastName"
        Me.colLastName.Visible = True
        Me.colLastName.VisibleIndex = 3
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 4
        '
        'colTelephone
        '
        Me.colTelephone.Caption = "Telephone"
        Me.colTelephone.FieldName = "Telephone"
        Me.colTelephone.Name = "colTelephone"
        Me.colTelephone.Visible = True
        Me.colTelephone.VisibleIndex = 5
        '
        'colAddress1
        '
        Me.colAddress1.Caption = "Address"
        Me.colAddress1.FieldName = "Address1"
        Me.colAddress1.Name = "colAddress1"
        Me.colAddress1.Visible = True
        Me.colAddress1.VisibleIndex = 6
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 7
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 8
        '
        'colZipCode
        '
        Me.colZipCode.Caption = "Zip Code"
        Me.colZipCode.FieldName = "ZipCode"
        Me.colZipCode.Name = "colZipCode"
        Me.colZipCode.Visible = True
        Me.colZipCode.VisibleIndex = 9
        '
        'colCountry
        '
        Me.colCountry.Caption = "Country"
        Me.colCountry.FieldName = "Country"
        Me.colCountry.Name = "colCountry"
        Me.colCountry.Visible = True
        Me.colCountry.VisibleIndex = 10
        '
        'panelManageOwners
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlMain)
        Me.Name = "panelManageOwners"
        Me.Size = New System.Drawing.Size(1000, 600)
        CType(Me.BSOwners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.gridOwners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOwners, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BSOwners As System.Windows.Forms.BindingSource
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gridOwners As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewOwners As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUserName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelephone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZipCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCountry As DevExpress.XtraGrid.Columns.GridColumn

End Class
