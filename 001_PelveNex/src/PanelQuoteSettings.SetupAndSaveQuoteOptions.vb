' Backs a quote settings panel. The constructor binds the currency list, shows or enables the fee,
' tax and saved-quote groups only when General.eUser.MC is set, then loads global quote settings.
' SaveQuoteOptions sends only changed quote rows to the web service, then saves online booking
' settings for MC users.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports System.Net.Mime.MediaTypeNames
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class PanelQuoteSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim dsTaxRates As New DataSet
    Dim dsQuoteSettings As New DataSet
    Dim dsTerms As New DataSet
    Dim dsTerms2 As New DataSet
    Dim dsOnlineBookingSettings As New DataSet
    Dim dsGlobalQuoteSettings As New DataSet
    Dim LoadingSettings As Boolean = True


    Public Sub New()
        InitializeComponent()
        GetCurrencyList()

        If General.eUser.MC Then
            grpBookingFee.Visible = True
            grpSavedQuotes.Enabled = True
            grpTaxableSettings.Enabled = True
            grpLocalTaxSettings.Enabled = True
            grpCleaningFeeSplit.Visible = True
        Else
            grpBookingFee.Visible = False
            grpSavedQuotes.Enabled = False
            grpTaxableSettings.Enabled = False
            grpLocalTaxSettings.Enabled = False
            grpCleaningFeeSplit.Visible = False
        End If

        GetGlobalQuoteSettings()
    End Sub


    Public Sub GetCurrencyList()
        Dim ds As DataSet = General.VS.GetAllCurrencies(General.Username, General.Password, General.UserID)
        ' Only the first table is bound, so a result with no tables throws inside the constructor.
        gleBaseCurrency.Properties.DataSource = ds.Tables(0)

    End Sub


    Public Sub SaveQuoteOptions()
        ' Commits the edit still pending in the bound controls, so HasChanges can see it.
        bsQuoteSettings.EndEdit()

        Try
            If dsQuoteSettings.HasChanges = True Then
                General.Status("Saving Quote Settings")
                Me.Cursor = Cursors.WaitCursor

                Dim success As Boolean = General.VS.WEBSaveQuoteOptions(dsQuoteSettings.GetChanges, General.PropertyID, General.UserID, General.OwnerUserID, General.Username, General.Password)

                Me.Cursor = Cursors.Default
                If success = True Then
                    ' Runs only on success, so after a failure the rows stay marked changed and
                    ' the next call resends them.
                    dsQuoteSettings.AcceptChanges()
                Else
                    General.MsgBoxDX("Error saving Quote details.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
                General.Status("")
            End If

        Catch ex As Exception
            ' May run while WaitCursor is still set, so the cursor is restored here too.
            General.Status("")
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error saving Quote details: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
        ' Sits outside the Try, so MC users get this save even when quote saving failed, threw or
        ' had no changes.
        If General.eUser.MC Then SaveOnlineBookingSettings()

    End Sub


End Class
