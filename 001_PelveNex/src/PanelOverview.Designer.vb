<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelOverview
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
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.btnWebsiteToClipBoard = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMediaPlayerToClipboard = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCCPaymentToClipBoard = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCCPaymentURL = New DevExpress.XtraEditors.TextEdit()
        Me.linkCCPaymentURL = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtWebsiteURL = New DevExpress.XtraEditors.TextEdit()
        Me.linkWebsiteURL = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMediaPlayerURL = New DevExpress.XtraEditors.TextEdit()
        Me.linkMediaPlayer = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtVersionDetails = New DevExpress.XtraEditors.MemoEdit()
        Me.lblPageViews = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblSelectedPropertyID = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblUserID = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.txtCCPaymentURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebsiteURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMediaPlayerURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVersionDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.btnWebsiteToClipBoard)
        Me.pnlControls.Controls.Add(Me.btnMediaPlayerToClipboard)
        Me.pnlControls.Controls.Add(Me.btnCCPaymentToClipBoard)
        Me.pnlControls.Controls.Add(Me.txtCCPaymentURL)
        Me.pnlControls.Controls.Add(Me.linkCCPaymentURL)
        Me.pnlControls.Controls.Add(Me.Label4)
        Me.pnlControls.Controls.Add(Me.txtWebsiteURL)
        Me.pnlControls.Controls.Add(Me.linkWebsiteURL)
        Me.pnlControls.Controls.Add(Me.Label3)
        Me.pnlControls.Controls.Add(Me.txtMediaPlayerURL)
        Me.pnlControls.Controls.Add(Me.linkMediaPlayer)
        Me.pnlControls.Controls.Add(Me.Label2)
        Me.pnlControls.Controls.Add(Me.lblVersion)
        Me.pnlControls.Controls.Add(Me.Label1)
        Me.pnlControls.Controls.Add(Me.txtVersionDetails)
        Me.pnlControls.Controls.Add(Me.lblPageViews)
        Me.pnlControls.Controls.Add(Me.Label55)
        Me.pnlControls.Controls.Add(Me.lblSelectedPropertyID)
        Me.pnlControls.Controls.Add(Me.Label54)
        Me.pnlControls.Controls.Add(Me.lblUserID)
        Me.pnlControls.Controls.Add(Me.Label50)
        Me.pnlControls.Controls.Add(Me.lblUserName)
        Me.pnlControls.Controls.Add(Me.Label48)
        Me.pnlControls.Location = New System.Drawing.Point(13, 13)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(501, 358)
        Me.pnlControls.TabIndex = 0
        '
        'btnWebsiteToClipBoard
        '
        Me.btnWebsiteToClipBoard.Location = New System.Drawing.Point(440, 264)
        Me.btnWebsiteToClipBoard.Name = "btnWebsiteToClipBoard"
        Me.btnWebsiteToClipBoard.Size = New System.Drawing.Size(44, 25)
        Me.btnWebsiteToClipBoard.TabIndex = 69
        Me.btnWebsiteToClipBoard.Text = "Copy"
        Me.btnWebsiteToClipBoard.ToolTip = "Copy to Clipboard"
        '
        'btnMediaPlayerToClipboard
        '
        Me.btnMediaPlayerToClipboard.Location = New System.Drawing.Point(440, 214)
        Me.btnMediaPlayerToClipboard.Name = "btnMediaPlayerToClipboard"
        Me.btnMediaPlayerToClipboard.Size = New System.Drawing.Size(44, 25)
        Me.btnMediaPlayerToClipboard.TabIndex = 68
        Me.btnMediaPlayerToClipboard.Text = "Copy"
        Me.btnMediaPlayerToClipboard.ToolTip = "Copy to Clipboard"
        '
        'btnCCPaymentToClipBoard
        '
        Me.btnCCPaymentToClipBoard.Location = New System.Drawing.Point(440, 314)
        Me.btnCCPaymentToClipBoard.Name = "btnCCPaymentToClipBoard"
        Me.btnCCPaymentToClipBoard.Size = New System.Drawing.Size(44, 25)
        Me.btnCCPaymentToClipBoard.TabIndex = 67
        Me.btnCCPaymentToClipBoard.Text = "Copy"
        Me.btnCCPaymentToClipBoard.ToolTip = "Copy to Clipboard"
        '
        'txtCCPaymentURL
        '
        Me.txtCCPaymentURL.Location = New System.Drawing.Point(5, 316)
        Me.txtCCPaymentURL.Name = "txtCCPaymentURL"
        Me.txtCCPaymentURL.Properties.ReadOnly = True
        Me.txtCCPaymentURL.Size = New System.Drawing.Size(429, 20)
        Me.txtCCPaymentURL.TabIndex = 66
        '
        'linkCCPaymentURL
        '
        Me.linkCCPaymentURL.AutoSize = True
        Me.linkCCPaymentURL.Location = New System.Drawing.Point(149, 298)
        Me.linkCCPaymentURL.Name = "linkCCPaymentURL"
        Me.linkCCPaymentURL.Size = New System.Drawing.Size(95, 13)
        Me.linkCCPaymentURL.TabIndex = 65
        Me.linkCCPaymentURL.TabStop = True
        Me.linkCCPaymentURL.Text = "Click Here to open"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 299)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 13)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Property CC Payment URL"
        '
        'txtWebsiteURL
        '
        Me.txtWebsiteURL.Location = New System.Drawing.Point(4, 266)
        Me.txtWebsiteURL.Name = "txtWebsiteURL"
        Me.txtWebsiteURL.Properties.ReadOnly = True
        Me.txtWebsiteURL.Size = New System.Drawing.Size(430, 20)
        Me.txtWebsiteURL.TabIndex = 63
        '
        'linkWebsiteURL
        '
        Me.linkWebsiteURL.AutoSize = True
        Me.linkWebsiteURL.Location = New System.Drawing.Point(149, 248)
        Me.linkWebsiteURL.Name = "linkWebsiteURL"
        Me.linkWebsiteURL.Size = New System.Drawing.Size(95, 13)
        Me.linkWebsiteURL.TabIndex = 62
        Me.linkWebsiteURL.TabStop = True
        Me.linkWebsiteURL.Text = "Click Here to open"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 13)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Your Cylavio Website URL"
        '
        'txtMediaPlayerURL
        '
        Me.txtMediaPlayerURL.Location = New System.Drawing.Point(5, 216)
        Me.txtMediaPlayerURL.Name = "txtMediaPlayerURL"
        Me.txtMediaPlayerURL.Properties.ReadOnly = True
        Me.txtMediaPlayerURL.Size = New System.Drawing.Size(429, 20)
        Me.txtMediaPlayerURL.TabIndex = 60
        '
        'linkMediaPlayer
        '
        Me.linkMediaPlayer.AutoSize = True
        Me.linkMediaPlayer.Location = New System.Drawing.Point(149, 199)
        Me.linkMediaPlayer.Name = "linkMediaPlayer"
        Me.linkMediaPlayer.Size = New System.Drawing.Size(95, 13)
        Me.linkMediaPlayer.TabIndex = 59
        Me.linkMediaPlayer.TabStop = True
        Me.linkMediaPlayer.Text = "Click Here to open"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 199)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Media Player URL"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(247, 65)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(76, 13)
        Me.lblVersion.TabIndex = 57
        Me.lblVersion.Text = "Cylavio Version: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "Cylavio License Details"
        '
        'txtVersionDetails
        '
        Me.txtVersionDetails.Location = New System.Drawing.Point(5, 83)
        Me.txtVersionDetails.Name = "txtVersionDetails"
        Me.txtVersionDetails.Properties.ReadOnly = True
        Me.txtVersionDetails.Size = New System.Drawing.Size(483, 96)
        Me.txtVersionDetails.TabIndex = 55
        '
        'lblPageViews
        '
        Me.lblPageViews.AutoSize = True
        Me.lblPageViews.Location = New System.Drawing.Point(384, 37)
        Me.lblPageViews.Name = "lblPageViews"
        Me.lblPageViews.Size = New System.Drawing.Size(10, 13)
        Me.lblPageViews.TabIndex = 54
        Me.lblPageViews.Text = "-"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(247, 37)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(130, 13)
        Me.Label55.TabIndex = 53
        Me.Label55.Text = "Media Player Page Views:"
        '
        'lblSelectedPropertyID
        '
        Me.lblSelectedPropertyID.AutoSize = True
        Me.lblSelectedPropertyID.Location = New System.Drawing.Point(160, 37)
        Me.lblSelectedPropertyID.Name = "lblSelectedPropertyID"
        Me.lblSelectedPropertyID.Size = New System.Drawing.Size(10, 13)
        Me.lblSelectedPropertyID.TabIndex = 52
        Me.lblSelectedPropertyID.Text = "-"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(3, 37)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(108, 13)
        Me.Label54.TabIndex = 51
        Me.Label54.Text = "Selected Property ID:"
        '
        'lblUserID
        '
        Me.lblUserID.AutoSize = True
        Me.lblUserID.Location = New System.Drawing.Point(299, 9)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(10, 13)
        Me.lblUserID.TabIndex = 48
        Me.lblUserID.Text = "-"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(247, 9)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(46, 13)
        Me.Label50.TabIndex = 47
        Me.Label50.Text = "User ID:"
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(160, 9)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(10, 13)
        Me.lblUserName.TabIndex = 46
        Me.lblUserName.Text = "-"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(3, 9)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(63, 13)
        Me.Label48.TabIndex = 45
        Me.Label48.Text = "User Name:"
        '
        'PanelOverview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlControls)
        Me.Name = "PanelOverview"
        Me.Size = New System.Drawing.Size(767, 539)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        CType(Me.txtCCPaymentURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebsiteURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMediaPlayerURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVersionDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPageViews As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lblSelectedPropertyID As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtVersionDetails As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents txtCCPaymentURL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents linkCCPaymentURL As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtWebsiteURL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents linkWebsiteURL As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMediaPlayerURL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents linkMediaPlayer As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCCPaymentToClipBoard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnWebsiteToClipBoard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMediaPlayerToClipboard As DevExpress.XtraEditors.SimpleButton

End Class
