Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The Quotes Manager settings of a management company: a rate set with its date bands assigned
''' to a property, the property's quote settings, a new tax location chosen for it, the online
''' booking terms, and a cart extra offered on the property.
''' </summary>
Public Class QuotesTests

    <Fact>
    Public Sub ARateSetWithADateBandIsAssignedToTheProperty()
        Using Job As New QuotesJob
            Dim Panel As New panelMCRateSettings
            Job.UsePanel("pnlMCRateSettings", Panel)
            ClickNav(Job.Main, "naveditrates")

            ' New Set: a weekly set.
            Member(Of Control)(Panel, "txtNewSetName").Text = "Summer"
            Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "radNewSetDailyWeekly").EditValue = 0
            Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "gleCurrencyNew").EditValue = "USD"
            Click(Panel, "btnAddNewRatesSet")
            Dim BSRateSets As BindingSource = Member(Of BindingSource)(Panel, "BSRateSets")
            Assert.Equal(1, BSRateSets.Count)
            Dim SetID As Integer = CInt(BSRateSets.Current("ID"))
            Assert.Equal("Summer", CStr(BSRateSets.Current("SetName")))

            ' Add Date Band: a week from the 1st of next month at 1400 a week.
            Dim First As Date = New Date(Date.Today.Year, Date.Today.Month, 1).AddMonths(1)
            Click(Panel, "btnAddDateBand")
            Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "dteFromDate").EditValue = First
            Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "dteToDate").EditValue = First.AddDays(6)
            Member(Of Control)(Panel, "txtWeeklyPrice").Text = "1400"
            Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "txtFloorPrice").EditValue = 1000D
            Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "txtMinNights").EditValue = 3
            Click(Panel, "btnConfirmAddRateBand")
            Assert.Empty(Job.Closer.Texts)
            Dim BSRateBands As BindingSource = Member(Of BindingSource)(Panel, "bsRateBands")
            Assert.Equal(1, BSRateBands.Count)
            Assert.Equal(1400D, CDec(BSRateBands.Current("USRate")))

            ' A second band that starts inside the first clashes and can't be added.
            Click(Panel, "btnAddDateBand")
            Assert.Equal(First.AddDays(7), CDate(Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "dteFromDate").EditValue))
            Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "dteFromDate").EditValue = First.AddDays(3)
            Assert.Equal("This date range clashes with an existing date range", Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "dteFromDate").ErrorText)
            Assert.False(Member(Of Control)(Panel, "btnConfirmAddRateBand").Enabled)
            Click(Panel, "btnCancelAddRateBand")

            SyncLock Job.Store.Lock
                Dim Band As DataRow = Job.Store.Table("RateBands").Rows.Cast(Of DataRow).Single()
                Assert.Equal(SetID, CInt(Band("RateSetID")))
                Assert.Equal(First, CDate(Band("DateFrom")))
                Assert.Equal(First.AddDays(6), CDate(Band("DateTo")))
                Assert.Equal(1000D, CDec(Band("FloorRate")))
                Assert.Equal(3, CInt(Band("MinNightsStay")))
            End SyncLock

            ' The assignment tab: the property gets the set, saved as the program saves all.
            Dim Tabs As DevExpress.XtraTab.XtraTabControl = Member(Of DevExpress.XtraTab.XtraTabControl)(Panel, "tabQuoteSettings")
            Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tabAssignSets")
            Application.DoEvents()
            Dim Assignments As BindingSource = Member(Of BindingSource)(Panel, "bsPropertyRatesAssignment")
            Assert.Equal(2, Assignments.Count)
            Assignments.Position = Assignments.Find("MCPropertyName", "Villa Sol")
            Assignments.Current("MCQuoteRateSetID") = SetID
            Assignments.EndEdit()
            Job.Main.SaveAllSettings()
            Assert.Empty(Job.Closer.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal(SetID, CInt(Job.Store.Table("Properties").Rows(0)("MCQuoteRateSetID")))
            End SyncLock

            ' Deleting the set now warns that the property uses it; answering No keeps it.
            Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tabRateSets")
            Job.Closer.Answer("Are you sure you want to delete this rate set?", DialogResult.Yes)
            Job.Closer.Answer("This rate set is associated", DialogResult.No)
            Click(Panel, "btnDeleteRateSet")
            Assert.Contains("Villa Sol", Job.Closer.Texts.Last)
            SyncLock Job.Store.Lock
                Assert.Equal(1, Job.Store.Table("RateSets").Rows.Count)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub TheQuoteSettingsAreSavedAndLoadedAgain()
        Using Job As New QuotesJob
            Job.UsePanel("pnlQuoteSettings", Nothing)
            ClickNav(Job.Main, "navgeneralquotesettings")
            Dim Panel As PanelQuoteSettings = Job.Panel("pnlQuoteSettings")
            Assert.Equal(8, CInt(Member(Of BindingSource)(Panel, "bsQuoteSettings").Current("BalanceDueWeeks")))

            Job.Enter(Panel, "txtMinimumNightsStay", 5)
            Job.Enter(Panel, "chkChargeCleaningFee", True)
            Job.Enter(Panel, "txtCleaningFeeDollars", 95D)
            Job.Enter(Panel, "ckChargeTax1OnRental", True)
            Job.Enter(Panel, "txtPercentOfCleanFeeToMConMCBooking", 40D)
            ' Going to the same page again saves all first, then loads the settings again.
            ClickNav(Job.Main, "navgeneralquotesettings")
            Assert.Empty(Job.Closer.Texts)
            SyncLock Job.Store.Lock
                Dim Options As DataRow = Job.Store.Table("QuoteOptions").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("PropertyID")) = 10)
                Assert.Equal(5, CInt(Options("MinimumNightsStay")))
                Assert.True(CBool(Options("ChargeCleaningFee")))
                Assert.Equal(95D, CDec(Options("CleaningFeeDollars")))
                Assert.True(CBool(Options("ChargeTax1OnRental")))
                Assert.False(CBool(Options("ChargeTax2OnRental")))
                Assert.Equal(40D, CDec(Job.Store.Table("GlobalQuoteSettings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("MCUserID")) = 1)("PercentOfCleanFeeToMConMCBooking")))
            End SyncLock
            Assert.Equal(5, CInt(Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "txtMinimumNightsStay").EditValue))
            Assert.Equal(95D, CDec(Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "txtCleaningFeeDollars").EditValue))
            Assert.True(Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckChargeTax1OnRental").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ANewTaxLocationIsChosenAndTheTaxableSettingsCopied()
        Using Job As New QuotesJob
            Job.UsePanel("pnlQuoteSettings", Nothing)
            ClickNav(Job.Main, "navgeneralquotesettings")
            Dim Panel As PanelQuoteSettings = Job.Panel("pnlQuoteSettings")
            ' Add Tax Location: first with no name, which is refused, then Orlando.
            Dim Tries As New Queue(Of String)({"", "Orlando"})
            Using Dialogs As New FormAnswerer(Function(F) TypeOf F Is frmAddTaxLocation,
                                              Sub(F)
                                                  Member(Of Control)(F, "txtLocation").Text = Tries.Dequeue()
                                                  Member(Of Control)(F, "txtSalesTax").Text = "6"
                                                  Member(Of Control)(F, "txtTouristTax").Text = "5"
                                                  Click(F, "btnAdd")
                                              End Sub)
                Click(Panel, "btnAddTaxLocation")
                Assert.Contains("Error adding new tax location: Please enter a location name", Job.Closer.Texts)
                Click(Panel, "btnAddTaxLocation")
            End Using
            Dim LocationID As Integer
            SyncLock Job.Store.Lock
                Dim Location As DataRow = Job.Store.Table("TaxRegions").Rows.Cast(Of DataRow).Single()
                Assert.Equal("Orlando", CStr(Location("Location")))
                Assert.Equal(6D, CDec(Location("SalesTaxRate")))
                LocationID = CInt(Location("ID"))
            End SyncLock

            ' The property gets the new location: its taxes show and add up.
            Job.Enter(Panel, "cmbTaxLocation", LocationID)
            Assert.Equal("6", Member(Of Control)(Panel, "txtSalesTax").Text)
            Assert.Equal(11D, CDec(Member(Of BindingSource)(Panel, "bsQuoteSettings").Current("taxpercent")))

            ' Make Default for all Properties: the other property charges tourist tax on rental too.
            Job.Enter(Panel, "ckChargeTax2OnRental", True)
            Job.Closer.Answer("This will copy all the 'Taxable Settings'", DialogResult.Yes)
            Click(Panel, "btnCopyTaxableSettingsToAllProperties")
            SyncLock Job.Store.Lock
                Assert.Equal(LocationID, CInt(Job.Store.Table("Properties").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 10)("PropertyTaxRateLocation")))
                Dim Options As Func(Of Integer, DataRow) = Function(ID) Job.Store.Table("QuoteOptions").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("PropertyID")) = ID)
                Assert.Equal(11D, CDec(Options(10)("taxpercent")))
                Assert.True(CBool(Options(11)("ChargeTax2OnRental")))
                Assert.False(CBool(Options(11)("ChargeTax1OnRental")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub OnlineBookingsNeedTermsWhichCantBeDeletedWhileUsed()
        Using Job As New QuotesJob
            Job.UsePanel("pnlQuoteSettings", Nothing)
            ClickNav(Job.Main, "navgeneralquotesettings")
            Dim Panel As PanelQuoteSettings = Job.Panel("pnlQuoteSettings")
            ' Online bookings can't be allowed before a set of terms exists.
            Job.Enter(Panel, "ckAllowOnlineBookings", True)
            Assert.Contains("You can not enable this function until you have defined at least one set of terms and conditions", Job.Closer.Texts.Last)

            Click(Panel, "btnAdd")
            Dim Terms As BindingSource = Member(Of BindingSource)(Panel, "BSTerms")
            Assert.Equal(1, Terms.Count)
            Terms.Current("TermsName") = "Standard terms"
            Terms.EndEdit()
            Dim TermsID As Integer = CInt(Terms.Current("ID"))
            Job.Enter(Panel, "GridTermsList", TermsID)
            Job.Enter(Panel, "ckAllowOnlineBookings", True)
            Job.Main.SaveAllSettings()
            SyncLock Job.Store.Lock
                Assert.Equal("Standard terms", CStr(Job.Store.Table("TermsAndConditions").Rows.Cast(Of DataRow).Single()("TermsName")))
                Dim Options As DataRow = Job.Store.Table("QuoteOptions").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("PropertyID")) = 10)
                Assert.True(CBool(Options("AllowOnlineBooking")))
                Assert.Equal(TermsID, CInt(Options("MCTermsAndConditions")))
            End SyncLock

            ' Villa Sol uses the terms, so they stay.
            Click(Panel, "btnDelete")
            Assert.Contains("following properties are assigned: " & vbCrLf & vbCrLf & "Villa Sol", Job.Closer.Texts.Last)
            SyncLock Job.Store.Lock
                Assert.Equal(1, Job.Store.Table("TermsAndConditions").Rows.Count)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub DeletingASetOfTermsKeepsTheUnsavedTextOfAnother()
        Using Job As New QuotesJob
            Job.UsePanel("pnlQuoteSettings", Nothing)
            ClickNav(Job.Main, "navgeneralquotesettings")
            Dim Panel As PanelQuoteSettings = Job.Panel("pnlQuoteSettings")
            Click(Panel, "btnAdd")
            Click(Panel, "btnAdd")
            Dim Terms As BindingSource = Member(Of BindingSource)(Panel, "BSTerms")
            Terms.Position = 0
            Dim KeptID As Integer = CInt(Terms.Current("ID"))
            Terms.Current("Terms") = "Pay on arrival"
            Terms.EndEdit()
            ' The other set is deleted before the text is saved; the text still goes with the save.
            Terms.Position = 1
            Job.Closer.Answer("Are you sure you would like to delete", DialogResult.Yes)
            Click(Panel, "btnDelete")
            Assert.Equal(1, Terms.Count)
            Job.Main.SaveAllSettings()
            SyncLock Job.Store.Lock
                Assert.Equal("Pay on arrival", CStr(Job.Store.Table("TermsAndConditions").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = KeptID)("Terms")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub AddingASetOfTermsKeepsTheUnsavedTextAndDownPayment()
        Using Job As New QuotesJob
            Job.UsePanel("pnlQuoteSettings", Nothing)
            ClickNav(Job.Main, "navgeneralquotesettings")
            Dim Panel As PanelQuoteSettings = Job.Panel("pnlQuoteSettings")
            Click(Panel, "btnAdd")
            Dim Terms As BindingSource = Member(Of BindingSource)(Panel, "BSTerms")
            Dim KeptID As Integer = CInt(Terms.Current("ID"))
            Terms.Current("Terms") = "Pay on arrival"
            Terms.EndEdit()
            Job.Enter(Panel, "txtC1Amount", 250D)
            ' Another set is added before the text and amount are saved; both still go with the save.
            Click(Panel, "btnAdd")
            Assert.Equal(2, Terms.Count)
            Job.Main.SaveAllSettings()
            SyncLock Job.Store.Lock
                Assert.Equal("Pay on arrival", CStr(Job.Store.Table("TermsAndConditions").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = KeptID)("Terms")))
                Assert.Equal(250D, CDec(Job.Store.Table("QuoteOptions").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("PropertyID")) = 10)("OnlineBookingsDownPaymentC1")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ACartExtraIsAddedAndOfferedOnAProperty()
        Using Job As New QuotesJob
            Job.UsePanel("pnlQuoteAdditions", Nothing)
            ClickNav(Job.Main, "navquoteadditions")
            Dim Panel As panelQuoteAdditions = Job.Panel("pnlQuoteAdditions")
            Member(Of Control)(Panel, "txtNewItemCode").Text = "POOLHEAT"
            Member(Of Control)(Panel, "txtNewItemDescription").Text = "Pool heating"
            Click(Panel, "btnAddNewQA")
            Dim Extras As BindingSource = Member(Of BindingSource)(Panel, "BSQuoteAdditions")
            Assert.Equal(1, Extras.Count)
            Assert.Equal("Pool heating", CStr(Extras.Current("ItemDescription")))

            ' A daily fee, offered on Villa Sol only.
            Job.Enter(Panel, "ckDailyFee", True)
            Job.Enter(Panel, "txtDailyFeeMCAmount", 25D)
            Dim Choices As BindingSource = Member(Of BindingSource)(Panel, "BSSelectProperties")
            Choices.Position = Choices.Find("MCPropertyName", "Villa Sol")
            Click(Panel, "btnAddToList")
            Assert.Equal(1, Choices.Count)
            Job.Main.SaveAllSettings()
            Assert.Empty(Job.Closer.Texts)
            SyncLock Job.Store.Lock
                Dim Extra As DataRow = Job.Store.Table("QuoteAdditions").Rows.Cast(Of DataRow).Single()
                Assert.Equal("POOLHEAT", CStr(Extra("ItemCode")))
                Assert.True(CBool(Extra("DailyFee")))
                Assert.Equal(25D, CDec(Extra("DailyFeeAmountMC")))
                Dim Offered As DataRow = Job.Store.Table("QuoteAdditionProperties").Rows.Cast(Of DataRow).Single()
                Assert.Equal(CInt(Extra("ID")), CInt(Offered("QuoteAdditionID")))
                Assert.Equal(10, CInt(Offered("PropertyID")))
            End SyncLock
            Assert.Equal(1, Member(Of BindingSource)(Panel, "BSSelectedProperties").Count)

            ' The same code again is refused.
            Member(Of Control)(Panel, "txtNewItemCode").Text = "poolheat"
            Dim Check As New System.ComponentModel.CancelEventArgs
            GetType(Control).GetMethod("OnValidating", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Member(Of Control)(Panel, "txtNewItemCode"), New Object() {Check})
            Assert.True(Check.Cancel)
            Assert.Equal("This code already exists", Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "txtNewItemCode").ErrorText)
        End Using
    End Sub

    <Fact>
    Public Sub AQuickConversionToTheSameCurrencyGivesTheAmount()
        Using Job As New QuotesJob
            Dim Result As Object = Nothing
            Using Converter As New FormAnswerer(Function(F) TypeOf F Is frmQuickCurrencyConvert,
                                                Sub(F)
                                                    Edit(F, "gleQuickConvertFrom").EditValue = "USD"
                                                    Edit(F, "gleQuickConvertTo").EditValue = "USD"
                                                    Edit(F, "txtQuickConvertFrom").EditValue = 100D
                                                    Click(F, "btnConvert")
                                                    Result = Edit(F, "txtQuickConvertFromResult").EditValue
                                                    Click(F, "btnCancel")
                                                End Sub)
                Member(Of DevExpress.XtraBars.BarButtonItem)(Job.Main, "btnQuickCurrencyConvert").PerformClick()
            End Using
            Assert.Equal(100D, CDec(Result))
            Assert.Empty(Job.Closer.Texts)
        End Using
    End Sub

    ''' <summary>
    ''' A company signed in past its licence check in the main window, with its owner's property
    ''' (ID 10, selected); the Quotes Manager panels it opens are made for this test's service and
    ''' put back afterwards.
    ''' </summary>
    Private Class QuotesJob
        Implements IDisposable

        Public ReadOnly Store As CylavioServer.DataStore
        Public ReadOnly Closer As New MessageBoxAnswers
        Public ReadOnly Main As frmCylavio
        Private ReadOnly DataFile As String = NewDataFile("quotes-test")
        Private ReadOnly Replaced As New List(Of KeyValuePair(Of String, Object))
        Private ReadOnly Panels As New List(Of Control)

        Public Sub New()
            SignedOut()
            Store = New CylavioServer.DataStore(DataFile)
            Seed()
            StartService(Store)
            Main = MainForm()
            Main.Show()
            SignOnPastLicence("pw-test", "")
            Assert.Equal(10, CInt(GeneralValue("PropertyID")))
            ' The expired licence's notice at logon.
            Closer.Captions.Clear()
            Closer.Texts.Clear()
        End Sub

        ''' <summary>
        ''' Makes Panel the program's panel of that name (as its Create method does), or, with
        ''' Nothing, lets the program make it.
        ''' </summary>
        Public Sub UsePanel(ByVal Name As String, ByVal Panel As Control)
            Replaced.Add(New KeyValuePair(Of String, Object)(Name, GetPanel(Name)))
            SetPanel(Name, Panel)
            If Panel IsNot Nothing Then Main.AddPanel(Panel)
        End Sub

        Public Function Panel(ByVal Name As String) As Control
            Return GetPanel(Name)
        End Function

        ''' <summary>
        ''' Goes to the tab pages an editor of the panel sits on (as the user clicks them), enters a
        ''' value in it and leaves it, which hands the value to its binding.
        ''' </summary>
        Public Sub Enter(ByVal Panel As Control, ByVal Name As String, ByVal Value As Object)
            Dim Editor As DevExpress.XtraEditors.BaseEdit = Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, Name)
            ShowPageOf(Editor)
            Editor.EditValue = Value
            For Each B As Binding In Editor.DataBindings
                B.WriteValue()
            Next
            Application.DoEvents()
        End Sub

        ''' <summary>
        ''' A panel of module General: a field, or the property VB makes of a WithEvents field.
        ''' </summary>
        Private Shared Function GetPanel(ByVal Name As String) As Control
            Dim General As Type = GetType(PanelAccount).Assembly.GetType("PelveNex.General")
            Dim Flags As BindingFlags = BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
            Dim Field As FieldInfo = General.GetField(Name, Flags)
            Return CType(If(Field IsNot Nothing, Field.GetValue(Nothing), General.GetProperty(Name, Flags).GetValue(Nothing)), Control)
        End Function

        Private Shared Sub SetPanel(ByVal Name As String, ByVal Panel As Control)
            Dim General As Type = GetType(PanelAccount).Assembly.GetType("PelveNex.General")
            Dim Flags As BindingFlags = BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
            Dim Field As FieldInfo = General.GetField(Name, Flags)
            If Field IsNot Nothing Then Field.SetValue(Nothing, Panel) Else General.GetProperty(Name, Flags).SetValue(Nothing, Panel)
        End Sub

        Private Sub Seed()
            SyncLock Store.Lock
                SeedCompanyAndOwner(Store)
                For Each P As Object() In {New Object() {10, "Villa Sol"}, New Object() {11, "Casa Luna"}}
                    Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                        {"ID", P(0)}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", P(1)}, {"MCPropertyName", P(1)}, {"Bedrooms", 3},
                        {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Next
                Store.Save()
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Closer.Dispose()
            SignedOut()
            For I As Integer = Replaced.Count - 1 To 0 Step -1
                Dim Mine As Control = GetPanel(Replaced(I).Key)
                SetPanel(Replaced(I).Key, CType(Replaced(I).Value, Control))
                If Mine IsNot Nothing AndAlso Mine IsNot Replaced(I).Value Then
                    Mine.Parent.Controls.Remove(Mine)
                    Mine.Dispose()
                End If
            Next
            File.Delete(DataFile)
        End Sub
    End Class

End Class
