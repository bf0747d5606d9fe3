Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports System.Net.WebRequestMethods
Imports System.Xml.XPath
Imports System.Xml.Serialization
Partial Public Class PanelAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Function LogOn(strUsername As String, strPassword As String, strUserPassword As String, CommandLine As Boolean) As String

        CheckOnline()
        Cursor = Cursors.WaitCursor

        Status("Signing in...")
        frmCylavio.PB1.Maximum = 8
        frmCylavio.PBStatus.EditValue = 1
        ShowPleaseWait("Please wait while we log you on ...")

        Dim PropertyCount As Integer
        Dim ex As Exception
        Try
            eUser = Cylavio.Logon(strUsername, strPassword, False, "", False, CStr(2014.018D), strUserPassword, ckRentalExchange.Checked)
        Catch ex
            HidePleaseWait()
            Cursor = Cursors.Default
            MsgBoxDX("Error logging on: " & ex.Message, "Logon Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LogOff()
            Return "0"
        End Try

        UserID = eUser.ID

        frmCylavio.PBStatus.EditValue += 1

        If UserID = 0 Then
            If LoggedOn Then LogOff()
            Cursor = Cursors.Default
            HidePleaseWait()
            Status("Error signing in")
            MsgBox("Username or password incorrect", MsgBoxStyle.Information, "Error")

        Else
            LoggingOn = True

            frmCylavio.SkinChooser.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            frmCylavio.btnQuickCurrencyConvert.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Dim DemoFile As String = System.Windows.Forms.Application.StartupPath & "/brilenordemo.txt"

            If My.Computer.FileSystem.FileExists(DemoFile) Then
                eUser.DemoMode = False
                CylavioStaff = True
            End If

            If eUser.CardPaymentScreenOnly Then
                eUser.AccessControl.BM_TMA = False
                eUser.AccessControl.MC_TMA = False
                eUser.AccessControl.PD_TMA = False
                eUser.AccessControl.QM_TMA = False
                eUser.AccessControl.WS_TMA = False
                frmCylavio.btnUserAccount.Enabled = True

                frmCylavio.btnConceptLabs.Enabled = False


            End If

            'Temp access tp Advanced mode 

            Dim AdvBetaFile As String = System.Windows.Forms.Application.StartupPath & "/advancedwebmode.txt"

            If My.Computer.FileSystem.FileExists(AdvBetaFile) Then
                eUser.DemoMode = False
                CylavioStaff = True

                eUser.AccessControl.BM_TMA = False
                eUser.AccessControl.MC_TMA = False
                eUser.AccessControl.PD_TMA = False
                eUser.AccessControl.QM_TMA = False
                eUser.AccessControl.WS_TMA = True
                frmCylavio.btnUserAccount.Enabled = False

                frmCylavio.btnConceptLabs.Enabled = False

                AdvancedWebMode = True

                eUser.AccessControl.GoToDashboardOnLogon = False
                eUser.AccessControl.MC_Dashboard = False


            End If


            If Not eUser.MC Then
                frmCylavio.btnManagementCompany.Enabled = True
                frmCylavio.btnManagementCompany.Text = "Advanced Settings"

                frmCylavio.navTemplates.Caption = "Templates"

                frmCylavio.navDashBoard.Visible = False
                frmCylavio.navManageOwners.Visible = False

                frmCylavio.navBookingsList.Visible = False

                frmCylavio.navCleaningSchedule.Visible = False

                frmCylavio.navTaxReports.Visible = False

                frmCylavio.navMCinventory.Visible = False

                frmCylavio.navBalanceDueReminders.Visible = False
                frmCylavio.navCreditCard.Visible = False

                frmCylavio.navMCPropertyDetails.Visible = False

                frmCylavio.navWorksOrdering.Visible = False
                frmCylavio.navinvoices.Visible = False
                frmCylavio.navMCSettings.Visible = False
                frmCylavio.navCustomReports.Visible = False
                frmCylavio.navBackup.Visible = False
                frmCylavio.navBookingAgents.Visible = False
                frmCylavio.navCRS.Visible = False

                frmCylavio.btnConceptLabs.Visible = False

                If eUser.OwnerAccessLevel.AllowPropertyDetails Then
                    frmCylavio.btnPropertyDetails.Enabled = True
                Else
                    frmCylavio.btnPropertyDetails.Enabled = False
                End If

                If eUser.OwnerAccessLevel.AllowBookingsManager Then
                    frmCylavio.btnBookingsManager.Enabled = True
                Else
                    frmCylavio.btnBookingsManager.Enabled = False
                End If

                If eUser.OwnerAccessLevel.AllowQuotesManager Then
                    frmCylavio.btnQuotesManager.Enabled = True
                    frmCylavio.BarButtonQuote.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Else
                    frmCylavio.btnQuotesManager.Enabled = False
                    frmCylavio.BarButtonQuote.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If


                If eUser.OwnerAccessLevel.AllowWebControl Then
                    frmCylavio.btnWebsiteEditor.Enabled = True
                Else
                    frmCylavio.btnWebsiteEditor.Enabled = False
                End If

                frmCylavio.navAccountingModule.Visible = eUser.AccountsModuleEnabled

                frmCylavio.lblAddProperty.Visible = False
                frmCylavio.btnAddProperty.Visible = False
                frmCylavio.btnDeleteProperty.Visible = False

            Else
                SetStaffMenuVisibility()

            End If

            If eUser.IsCylavioAdmin Then
                frmCylavio.btnConceptLabs.Enabled = True
            Else
                frmCylavio.btnConceptLabs.Enabled = False
            End If

            frmCylavio.navCreditCardDetails.Visible = True

            Username = strUsername
            Password = strPassword
            LoggedOn = True

            Dim strBrandedLogoURL As String = VS.GetBrandedLogo(Username, Password, UserID, "")

            frmCylavio.picTopLogo.ImageLocation = strBrandedLogoURL


            frmCylavio.navIP.Visible = True

            TitleBar()

            frmCylavio.navEditAccount.Visible = True

            frmCylavio.navCreateUser.Caption = "Create New Owner"

            If eUser.IsUserManaged Or eUser.MC Then
                frmCylavio.navWorksOrder.Visible = True
                frmCylavio.navOwnerEscrow.Visible = True
            Else
                frmCylavio.navWorksOrder.Visible = True
                frmCylavio.navOwnerEscrow.Visible = True
            End If

            frmCylavio.navWebLivePreview.Enabled = True

            frmCylavio.pnlCurrentProperty.Visible = True

            lblLoggedonAs.Text = txtUserName.Text
            pnlLoggedOn.Visible = True
            frmCylavio.btnSaveAll.Visible = True


            If eUser.MC Then
                frmCylavio.navCreateUser.Visible = True
                frmCylavio.navWebMCServices.Caption = "MC Services Page"
                frmCylavio.navSavedQuotes.Visible = True
                frmCylavio.navSortProperties.Visible = True
                frmCylavio.navBarSecureTrack.Visible = True
                frmCylavio.navQuoteAdditions.Visible = True
                frmCylavio.navPropertyMap.Visible = True
            Else
                frmCylavio.navCreateUser.Visible = False
                frmCylavio.navWebMCServices.Caption = "'About Us' Page"
                frmCylavio.navSavedQuotes.Visible = False
                frmCylavio.navSortProperties.Visible = False
                frmCylavio.navBarSecureTrack.Visible = False
                frmCylavio.navQuoteAdditions.Visible = False
                frmCylavio.navPropertyMap.Visible = False
            End If

            frmCylavio.navOverview.Visible = True
            frmCylavio.navUpgrade.Visible = True
            frmCylavio.navIP.Visible = True

            PropertyCount = frmCylavio.RefreshOwnerPropertyLists(UserID)


            frmCylavio.PBStatus.EditValue += 1
            Status("Downloading your settings")
            frmCylavio.PBStatus.EditValue += 1
            frmCylavio.PBStatus.EditValue += 1

            Status("Checking for MC Requests")

            frmCylavio.PBStatus.EditValue += 1

            LoggingOn = False

            Status("Signed in")

            If eUser.DemoMode Then
                DemoMode = True
                AllowCardUpdate = False

            Else
                DemoMode = False
                AllowCardUpdate = True
            End If

            WebsitePreviewURL = VS.GetDomainName(UserID)


            If PropertyCount = 0 And Not eUser.MC Then
                frmCylavio.AddNewProperty()
            End If

            If (PropertyCount > 0) Then
                Dim LoadID As Integer = My.Settings.LastPropertyID

                If LoadID > 0 Then
                    Dim FoundProperty As Boolean = False

                    For Each drow As DataRow In dsPropertyList.Tables("properties").Rows
                        If drow("ID") = LoadID Then
                            FoundProperty = True
                            Exit For
                        End If
                    Next

                    If FoundProperty Then
                        PropertyID = LoadID
                        frmCylavio.PL.EditValue = LoadID
                        frmCylavio.BSPropertyList.Position = frmCylavio.BSPropertyList.Find("ID", LoadID)

                    Else
                        PropertyID = dsPropertyList.Tables("properties").Rows(0)("ID")
                        frmCylavio.PL.EditValue = PropertyID
                        frmCylavio.BSPropertyList.Position = frmCylavio.BSPropertyList.Find("ID", PropertyID)
                    End If

                Else

                    PropertyID = dsPropertyList.Tables("properties").Rows(0)("ID")
                    frmCylavio.PL.EditValue = PropertyID


                End If


            End If

            BindUserDetails()

            If eUser.LastLogonDate = #12:00:00 AM# Then
                lblLastLogon.Text = ""
            Else
                lblLastLogon.Text = "Last logged on: " & Format(eUser.LastLogonDate, "dd MMM yyyy hh:mm tt") & " EST"
            End If


            If eUser.MC And Not eUser.CardPaymentScreenOnly Then

                If PropertyCount > 0 Then
                    If eUser.AccessControl.GoToDashboardOnLogon And eUser.AccessControl.MC_Dashboard And Not CommandLine Then GotoDashboard()
                End If

            Else
                btnGoToDashboard.Visible = False
                frmCylavio.BarButtonDashboard.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If eUser.IsUserManaged Then

                frmCylavio.navAnnouncements.Visible = True

                If PropertyCount > 0 Then
                    If eUser.AccessControl.BM_TMA And Not CommandLine Then
                        frmCylavio.ShowBookings()
                    End If
                End If

            Else
                frmCylavio.navAnnouncements.Visible = False
            End If


            If My.Settings.ShowStartupNewsletter Then
                frmPopupHelp.webGetStarted.Navigate("")

                frmPopupHelp.Show()


            End If
            frmCylavio.barShowGettingStarted.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            If eUser.MC And eUser.VersionDetails.MCVersionExpiryDate >= Date.Now.Date Then

                Dim CheckNearExpiry As Date = DateAdd(DateInterval.Day, 3, Date.Now)

                If eUser.VersionDetails.MCVersionExpiryDate <= CheckNearExpiry Then
                    Cursor = Cursors.Default
                    HidePleaseWait()
                    MsgBoxDX("Warning: Your Management Company License Expires on " & Format(eUser.VersionDetails.MCVersionExpiryDate, "dd MMM yyyy") & ". Please renew your license before then to ensure Property Manager continues to operate." & vbCrLf & vbCrLf &
         "Please ensure your credit / debit card details are correct so your monthly payment can be taken. " & vbCrLf & vbCrLf &
         "You can update your card details securely by clicking 'Credit Card Details' in the 'User Account' menu.", "License Expiring Soon", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If

            If eUser.MC And eUser.VersionDetails.MCVersionExpiryDate < Date.Now.Date Then
                eUser.MC = False
                Cursor = Cursors.Default
                HidePleaseWait()
                MsgBoxDX("Your Management Company version has expired. Cylavio will continue to run but you will not be able to save any changes." & vbCrLf & vbCrLf &
         "Please ensure your credit / debit card details are correct so your monthly payment can be taken. " & vbCrLf & vbCrLf &
         "You can update your card details securely by clicking 'Credit Card Details' in the 'User Account' menu.", "MC Version Expired", MessageBoxButtons.OK, MessageBoxIcon.Information)

                DemoMode = True
                AllowCardUpdate = True

            End If

            If eUser.AccessControl.EnableAccessControl Then
                lblUserDescription.Visible = True
                lblUserDescription.Text = eUser.AccessControl.Description
            Else
                lblUserDescription.Visible = False
            End If

            If AdvancedWebMode Then
                frmCylavio.ShowWebsiteSettings()
            End If

            If eUser.MC Then
                frmCylavio.pnlNotifications.StartTimer(True)
            End If

            If eUser.MC Then
                If frmCylavio.dpNotifications.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                    frmCylavio.dpNotifications.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
                End If
            Else
                frmCylavio.dpNotifications.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
            End If

            If eUser.CardPaymentScreenOnly Then
                AllowCardUpdate = True
                frmCylavio.ShowCreditCardDetails()
            End If


        End If


        If eUser.IsCylavioAdmin Or eUser.ID = 15410 Or eUser.AllowCylavioBookings Then
            frmCylavio.navCRS.Visible = True
        Else
            frmCylavio.navCRS.Visible = False
        End If

        Cursor = Cursors.Default
        HidePleaseWait()

        Return UserID

    End Function


End Class
