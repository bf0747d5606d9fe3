<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelHTMLEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl1 esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HtmlEditor = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor()
        Me.AddImage = New System.Windows.Forms.ToolStripButton()
        Me.HtmlEditor.SuspendLayout()
        Me.SuspendLayout()
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 6)
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 6)
        '
        'HtmlEditor
        '
        Me.HtmlEditor.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.HtmlEditor.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.HtmlEditor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.HtmlEditor.BackgroundImagePath = ""
        Me.HtmlEditor.BaseUrl = ""
        Me.HtmlEditor.BodyColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HtmlEditor.BodyCSSClassName = Nothing
        Me.HtmlEditor.BodyHtml = ""
        Me.HtmlEditor.BodyStyle = "FONT-FAMILY: Arial"
        Me.HtmlEditor.Charset = "unicode"
        Me.HtmlEditor.DefaultFontFamily = "Arial"
        Me.HtmlEditor.DefaultForeColor = System.Drawing.Color.Black
        Me.HtmlEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlEditor.DocumentCSSFilePath = ""
        Me.HtmlEditor.DocumentHtml = "<!DOCTYPE html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<html><head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<meta content=""text/html; charset=uni" & _
        "code"" http-equiv=""Content-Type"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<style id=""page_style""></style>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</he" & _
        "ad>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body style=""font-family: Arial""></body></html>"
        Me.HtmlEditor.DocumentTitle = ""
        Me.HtmlEditor.EditorContextMenuStrip = Nothing
        Me.HtmlEditor.HeaderStyleContent = ""
        Me.HtmlEditor.HeaderStyleContentElementID = "page_style"
        Me.HtmlEditor.HorizontalScroll = Nothing
        Me.HtmlEditor.Location = New System.Drawing.Point(0, 0)
        Me.HtmlEditor.Name = "HtmlEditor"
        Me.HtmlEditor.Options.ConvertFileUrlsToLocalPaths = True
        Me.HtmlEditor.Options.CustomDOCTYPE = Nothing
        Me.HtmlEditor.Options.FooterTagNavigatorFont = Nothing
        Me.HtmlEditor.Options.FooterTagNavigatorTextColor = System.Drawing.Color.Teal
        Me.HtmlEditor.Options.FTPSettingsForRemoteResources.Host = Nothing
        Me.HtmlEditor.Options.FTPSettingsForRemoteResources.Password = Nothing
        Me.HtmlEditor.Options.FTPSettingsForRemoteResources.RemoteFolderPath = Nothing
        Me.HtmlEditor.Options.FTPSettingsForRemoteResources.UrlOfTheRemoteFolderPath = Nothing
        Me.HtmlEditor.Options.FTPSettingsForRemoteResources.UserName = Nothing
        Me.HtmlEditor.ScrollBarSetting = SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility.CodeMadeVisible
        Me.HtmlEditor.Size = New System.Drawing.Size(814, 646)
        Me.HtmlEditor.SpellCheckOptions.CurlyUnderlineImageFilePath = Nothing
        Me.HtmlEditor.SpellCheckOptions.DictionaryFilePath = Nothing
        Me.HtmlEditor.SpellCheckOptions.FireInlineSpellCheckingOnKeyStroke = True
        Me.HtmlEditor.SpellCheckOptions.UserDictionaryFilePath = ""
        Me.HtmlEditor.SpellCheckOptions.WaitAlertMessage = "Searching next misspelled word..... (please wait)"
        Me.HtmlEditor.TabIndex = 0
        Me.HtmlEditor.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddImage})
        Me.HtmlEditor.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.HtmlEditor.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
        Me.HtmlEditor.Toolbar1.Size = New System.Drawing.Size(814, 29)
        Me.HtmlEditor.Toolbar1.TabIndex = 0
        Me.HtmlEditor.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.HtmlEditor.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
        Me.HtmlEditor.Toolbar2.Size = New System.Drawing.Size(814, 29)
        Me.HtmlEditor.Toolbar2.TabIndex = 0
        Me.HtmlEditor.ToolbarContextMenuStrip = Nothing
        Me.HtmlEditor.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HtmlEditor.ToolbarFooter.Location = New System.Drawing.Point(0, 621)
        Me.HtmlEditor.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
        Me.HtmlEditor.ToolbarFooter.Size = New System.Drawing.Size(814, 25)
        Me.HtmlEditor.ToolbarFooter.TabIndex = 7
        Me.HtmlEditor.VerticalScroll = Nothing
        Me.HtmlEditor.z__ignore = False
        '
        'AddImage
        '
        Me.AddImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddImage.Image = Global.PelveNex.My.Resources.Resources.navImageGallery20
        Me.AddImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddImage.Name = "AddImage"
        Me.AddImage.Size = New System.Drawing.Size(23, 26)
        Me.AddImage.Text = "ToolStripButton1"
        '
        'PanelHTMLEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.HtmlEditor)
        Me.Name = "PanelHTMLEditor"
        Me.Size = New System.Drawing.Size(814, 646)
        Me.HtmlEditor.ResumeLayout(False)
        Me.HtmlEditor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HtmlEditor As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Friend WithEvents AddImage As System.Windows.Forms.ToolStripButton

End Class
