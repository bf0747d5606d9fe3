<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelPropertyDisplayOptions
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
        Me.grpCalendarRates = New DevExpress.XtraEditors.GroupControl()
        Me.ckAllowReviews = New DevExpress.XtraEditors.CheckEdit()
        Me.HTMLRentalRateNotes = New PelveNex.PanelHTMLEditor()
        Me.lblHTML = New DevExpress.XtraEditors.LabelControl()
        Me.btnUploadBookingForm = New DevExpress.XtraEditors.SimpleButton()
        Me.ckHP_BookingForm = New DevExpress.XtraEditors.CheckEdit()
        Me.ckHP_ShowLocation = New DevExpress.XtraEditors.CheckEdit()
        Me.ckHP_ShowQuoter = New DevExpress.XtraEditors.CheckEdit()
        Me.ckHP_ShowRates = New DevExpress.XtraEditors.CheckEdit()
        Me.spinHP_CalendarColumns = New DevExpress.XtraEditors.SpinEdit()
        Me.lblMonthColumns = New DevExpress.XtraEditors.LabelControl()
        Me.lblMonthRows = New DevExpress.XtraEditors.LabelControl()
        Me.spinHP_CalendarRows = New DevExpress.XtraEditors.SpinEdit()
        Me.ckHP_ShowAvailability = New DevExpress.XtraEditors.CheckEdit()
        Me.File1 = New System.Windows.Forms.OpenFileDialog()
        Me.BSWebPropertyDisplayOptions = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.grpCalendarRates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCalendarRates.SuspendLayout()
        CType(Me.ckAllowReviews.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckHP_BookingForm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckHP_ShowLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckHP_ShowQuoter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckHP_ShowRates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinHP_CalendarColumns.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinHP_CalendarRows.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckHP_ShowAvailability.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSWebPropertyDisplayOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpCalendarRates
        '
        Me.grpCalendarRates.Controls.Add(Me.ckAllowReviews)
        Me.grpCalendarRates.Controls.Add(Me.HTMLRentalRateNotes)
        Me.grpCalendarRates.Controls.Add(Me.lblHTML)
        Me.grpCalendarRates.Controls.Add(Me.btnUploadBookingForm)
        Me.grpCalendarRates.Controls.Add(Me.ckHP_BookingForm)
        Me.grpCalendarRates.Controls.Add(Me.ckHP_ShowLocation)
        Me.grpCalendarRates.Controls.Add(Me.ckHP_ShowQuoter)
        Me.grpCalendarRates.Controls.Add(Me.ckHP_ShowRates)
        Me.grpCalendarRates.Controls.Add(Me.spinHP_CalendarColumns)
        Me.grpCalendarRates.Controls.Add(Me.lblMonthColumns)
        Me.grpCalendarRates.Controls.Add(Me.lblMonthRows)
        Me.grpCalendarRates.Controls.Add(Me.spinHP_CalendarRows)
        Me.grpCalendarRates.Controls.Add(Me.ckHP_ShowAvailability)
        Me.grpCalendarRates.Location = New System.Drawing.Point(3, 3)
        Me.grpCalendarRates.Name = "grpCalendarRates"
        Me.grpCalendarRates.Size = New System.Drawing.Size(663, 367)
        Me.grpCalendarRates.TabIndex = 55
        Me.grpCalendarRates.Text = "Calendar, Rates and Booking Form"
        '
        'ckAllowReviews
        '
        Me.ckAllowReviews.Location = New System.Drawing.Point(5, 180)
        Me.ckAllowReviews.Name = "ckAllowReviews"
        Me.ckAllowReviews.Properties.Caption = "Allow Guest Reviews?"
        Me.ckAllowReviews.Size = New System.Drawing.Size(127, 19)
        Me.ckAllowReviews.TabIndex = 29
        '
        'HTMLRentalRateNotes
        '
        Me.HTMLRentalRateNotes.Location = New System.Drawing.Point(176, 110)
        Me.HTMLRentalRateNotes.Name = "HTMLRentalRateNotes"
        Me.HTMLRentalRateNotes.Size = New System.Drawing.Size(470, 210)
        Me.HTMLRentalRateNotes.TabIndex = 28
        '
        'lblHTML
        '
        Me.lblHTML.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblHTML.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHTML.Location = New System.Drawing.Point(176, 70)
        Me.lblHTML.Name = "lblHTML"
        Me.lblHTML.Size = New System.Drawing.Size(470, 31)
        Me.lblHTML.TabIndex = 27
        Me.lblHTML.Text = "Enter notes in the text box below to show along with your rates. This should inclu" & _
    "de details such as deposit / down payment amount"
        '
        'btnUploadBookingForm
        '
        Me.btnUploadBookingForm.Location = New System.Drawing.Point(558, 326)
        Me.btnUploadBookingForm.Name = "btnUploadBookingForm"
        Me.btnUploadBookingForm.Size = New System.Drawing.Size(91, 25)
        Me.btnUploadBookingForm.TabIndex = 26
        Me.btnUploadBookingForm.Text = "Booking form..."
        '
        'ckHP_BookingForm
        '
        Me.ckHP_BookingForm.EditValue = -1
        Me.ckHP_BookingForm.Location = New System.Drawing.Point(5, 329)
        Me.ckHP_BookingForm.Name = "ckHP_BookingForm"
        Me.ckHP_BookingForm.Properties.Caption = "Show link to download booking form? (If so, you must upload your booking form by " & _
    "clicking this button)"
        Me.ckHP_BookingForm.Properties.ValueChecked = -1
        Me.ckHP_BookingForm.Properties.ValueUnchecked = 0
        Me.ckHP_BookingForm.Size = New System.Drawing.Size(535, 19)
        Me.ckHP_BookingForm.TabIndex = 25
        '
        'ckHP_ShowLocation
        '
        Me.ckHP_ShowLocation.EditValue = -1
        Me.ckHP_ShowLocation.Location = New System.Drawing.Point(5, 144)
        Me.ckHP_ShowLocation.Name = "ckHP_ShowLocation"
        Me.ckHP_ShowLocation.Properties.Caption = "Show property location map"
        Me.ckHP_ShowLocation.Properties.ValueChecked = -1
        Me.ckHP_ShowLocation.Properties.ValueUnchecked = 0
        Me.ckHP_ShowLocation.Size = New System.Drawing.Size(165, 19)
        Me.ckHP_ShowLocation.TabIndex = 24
        Me.ckHP_ShowLocation.Visible = False
        '
        'ckHP_ShowQuoter
        '
        Me.ckHP_ShowQuoter.EditValue = -1
        Me.ckHP_ShowQuoter.Location = New System.Drawing.Point(5, 108)
        Me.ckHP_ShowQuoter.Name = "ckHP_ShowQuoter"
        Me.ckHP_ShowQuoter.Properties.Caption = "Show property quoter"
        Me.ckHP_ShowQuoter.Properties.ValueChecked = -1
        Me.ckHP_ShowQuoter.Properties.ValueUnchecked = 0
        Me.ckHP_ShowQuoter.Size = New System.Drawing.Size(131, 19)
        Me.ckHP_ShowQuoter.TabIndex = 23
        '
        'ckHP_ShowRates
        '
        Me.ckHP_ShowRates.EditValue = -1
        Me.ckHP_ShowRates.Location = New System.Drawing.Point(5, 72)
        Me.ckHP_ShowRates.Name = "ckHP_ShowRates"
        Me.ckHP_ShowRates.Properties.Caption = "Show rental rates"
        Me.ckHP_ShowRates.Properties.ValueChecked = -1
        Me.ckHP_ShowRates.Properties.ValueUnchecked = 0
        Me.ckHP_ShowRates.Size = New System.Drawing.Size(131, 19)
        Me.ckHP_ShowRates.TabIndex = 21
        '
        'spinHP_CalendarColumns
        '
        Me.spinHP_CalendarColumns.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinHP_CalendarColumns.Location = New System.Drawing.Point(612, 35)
        Me.spinHP_CalendarColumns.Name = "spinHP_CalendarColumns"
        Me.spinHP_CalendarColumns.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spinHP_CalendarColumns.Properties.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.spinHP_CalendarColumns.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinHP_CalendarColumns.Size = New System.Drawing.Size(37, 20)
        Me.spinHP_CalendarColumns.TabIndex = 20
        '
        'lblMonthColumns
        '
        Me.lblMonthColumns.Location = New System.Drawing.Point(418, 38)
        Me.lblMonthColumns.Name = "lblMonthColumns"
        Me.lblMonthColumns.Size = New System.Drawing.Size(173, 13)
        Me.lblMonthColumns.TabIndex = 19
        Me.lblMonthColumns.Text = "Number of month columns to display"
        '
        'lblMonthRows
        '
        Me.lblMonthRows.Location = New System.Drawing.Point(176, 38)
        Me.lblMonthRows.Name = "lblMonthRows"
        Me.lblMonthRows.Size = New System.Drawing.Size(158, 13)
        Me.lblMonthRows.TabIndex = 18
        Me.lblMonthRows.Text = "Number of month rows to display"
        '
        'spinHP_CalendarRows
        '
        Me.spinHP_CalendarRows.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinHP_CalendarRows.Location = New System.Drawing.Point(343, 35)
        Me.spinHP_CalendarRows.Name = "spinHP_CalendarRows"
        Me.spinHP_CalendarRows.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spinHP_CalendarRows.Properties.MaxValue = New Decimal(New Integer() {6, 0, 0, 0})
        Me.spinHP_CalendarRows.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinHP_CalendarRows.Size = New System.Drawing.Size(37, 20)
        Me.spinHP_CalendarRows.TabIndex = 17
        '
        'ckHP_ShowAvailability
        '
        Me.ckHP_ShowAvailability.EditValue = -1
        Me.ckHP_ShowAvailability.Location = New System.Drawing.Point(5, 36)
        Me.ckHP_ShowAvailability.Name = "ckHP_ShowAvailability"
        Me.ckHP_ShowAvailability.Properties.Caption = "Show availability calendar"
        Me.ckHP_ShowAvailability.Properties.ValueChecked = -1
        Me.ckHP_ShowAvailability.Properties.ValueUnchecked = 0
        Me.ckHP_ShowAvailability.Size = New System.Drawing.Size(165, 19)
        Me.ckHP_ShowAvailability.TabIndex = 16
        '
        'File1
        '
        Me.File1.Filter = "Word Documents (*.doc)|*.doc|PDF Files (*.pdf)|*.pdf|All Files (*.*)|*.*"
        '
        'PanelPropertyDisplayOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpCalendarRates)
        Me.Name = "PanelPropertyDisplayOptions"
        Me.Size = New System.Drawing.Size(880, 629)
        CType(Me.grpCalendarRates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCalendarRates.ResumeLayout(False)
        Me.grpCalendarRates.PerformLayout()
        CType(Me.ckAllowReviews.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckHP_BookingForm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckHP_ShowLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckHP_ShowQuoter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckHP_ShowRates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinHP_CalendarColumns.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinHP_CalendarRows.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckHP_ShowAvailability.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSWebPropertyDisplayOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpCalendarRates As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblHTML As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUploadBookingForm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckHP_BookingForm As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckHP_ShowLocation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckHP_ShowQuoter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckHP_ShowRates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents spinHP_CalendarColumns As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblMonthColumns As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMonthRows As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spinHP_CalendarRows As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ckHP_ShowAvailability As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents File1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HTMLRentalRateNotes As PelveNex.PanelHTMLEditor
    Friend WithEvents BSWebPropertyDisplayOptions As System.Windows.Forms.BindingSource
    Friend WithEvents ckAllowReviews As DevExpress.XtraEditors.CheckEdit
End Class
