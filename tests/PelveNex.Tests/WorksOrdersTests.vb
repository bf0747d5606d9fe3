Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The management company's works orders, cleaning schedule, contacts, inventories and its
''' notifications and voicemail: the works-order list with a new order added through Add Works
''' Order, then assigned, costed, charged to the owner account and e-mailed, and its history in
''' User Change Tracking; the cleaning schedule of a date range with a clean given to another
''' cleaner and completed, then charged to the owner account; the contacts list with a contact
''' added and a cleaner moved out of the cleaners; a property's inventory with an item added,
''' checked and deleted; the notifications pane with its pop-up and a message read, and the
''' dashboard's voicemails commented and deleted.
''' </summary>
Public Class WorksOrdersTests

    <Fact>
    Public Sub ListsAddsCostsAndChargesTheCompanysWorksOrders()
        Using Job As New CompanyJob("wo-test")
            ClickNav(Job.Main, "navworksordering")
            Dim Panel As PanelWorksOrders = GeneralValue("pnlMCWorksOrder")
            Assert.True(Panel.Visible)
            Dim BSWorksOrders As BindingSource = Member(Of BindingSource)(Panel, "BSWorksOrders")
            Assert.Equal({"Fix the gate"}, BSWorksOrders.List.Cast(Of DataRowView).Select(Function(R) CStr(R("Subject"))).ToArray)
            Assert.Equal("Villa Sol", CStr(BSWorksOrders.Current("MCPropertyName")))
            Dim Staff As DataTable = Member(Of DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit)(Panel, "gleStaff").DataSource
            Assert.Equal({"Bob Handy", "Cleo Clean", "Dot Duster"}, Staff.Rows.Cast(Of DataRow).Select(Function(R) CStr(R("FileAs"))).ToArray)

            ' Add New opens Add Works Order: a blank subject is refused, then the order is added
            ' and the list reloaded at it.
            Using Adder As New FormAnswerer(Function(F) TypeOf F Is frmAddWorksOrder,
                                            Sub(F)
                                                Click(F, "btnAdd")
                                                Member(Of Control)(F, "txtSubject").Text = "Replace pool pump"
                                                Member(Of Control)(F, "txtComments").Text = "Pump is noisy"
                                                Click(F, "btnAdd")
                                            End Sub)
                Click(Panel, "btnAddWorksOrder")
            End Using
            Assert.Contains("Can not add task", Job.Boxes.Captions)
            Job.Boxes.Captions.Clear()
            Dim Added As DataRow
            SyncLock Job.Store.Lock
                Added = Job.Store.Table("WorksOrders").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("Name")) = "Replace pool pump")
                Assert.Equal(10, CInt(Added("PropertyID")))
                Assert.Equal("Pump is noisy", CStr(Added("MCComments")))
                Assert.True(IsDBNull(Added("Complete")))
                Assert.False(CBool(Added("WOVisibleToOwner")))
            End SyncLock
            Assert.Equal(2, BSWorksOrders.Count)
            Assert.Equal(CInt(Added("ID")), CInt(BSWorksOrders.Current("ID")))

            ' Give it to Bob, cost it and start it; SaveAll sends the change.
            BSWorksOrders.Current("CleanerContactID") = 3
            BSWorksOrders.Current("WOCostPrice") = 80D
            BSWorksOrders.Current("WOEscrowCharge") = 100D
            BSWorksOrders.Current("WOEscrowCategory") = 1
            BSWorksOrders.Current("IsComplete") = False
            Job.Main.SaveAllSettings()
            Assert.False(CType(Panel.dsWorksOrders, DataSet).HasChanges)
            SyncLock Job.Store.Lock
                Assert.Equal(3, CInt(Added("CleanerContactID")))
                Assert.Equal(80D, CDec(Added("WOCostPrice")))
                Assert.Equal(100D, CDec(Added("WOEscrowCharge")))
                Assert.False(CBool(Added("Complete")))
            End SyncLock
            Panel.GetWorksOrders()
            Panel.GotoWorksOrder(CInt(Added("ID")))
            Assert.Equal(20D, CDec(BSWorksOrders.Current("Markup")))

            ' Send to Owner Account charges the owner the order's charge once.
            Click(Panel, "btnWorksOrderToEscrow")
            Assert.Empty(Job.Boxes.Captions)
            Assert.True(CBool(BSWorksOrders.Current("InEscrow")))
            SyncLock Job.Store.Lock
                Assert.True(CBool(Added("InEscrow")))
                Dim Charge As DataRow = Job.Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Single(Function(E) CInt(E("WorkOrderID")) = CInt(Added("ID")))
                Assert.Equal(10, CInt(Charge("PropertyID")))
                Assert.Equal(100D, CDec(Charge("Debit")))
                Assert.Equal(1, CInt(Charge("Category")))
                Assert.Equal("Replace pool pump", CStr(Charge("Description")))
            End SyncLock

            ' Email sends Bob the order as plain text.
            Member(Of DevExpress.XtraEditors.RadioGroup)(Panel, "radPlaintext").EditValue = True
            Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckCopyToSelf").Checked = False
            Click(Panel, "btnEmailWO")
            Assert.Equal({"Email sent"}, Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Dim Mail As DataRow = Job.Store.Table("Emails").Rows.Cast(Of DataRow).Single
                Assert.Equal("bob@handy.example", CStr(Mail("ToAddress")))
                Assert.Contains("Work Order ID: " & CInt(Added("ID")), CStr(Mail("Body")))
                Assert.Contains("Allocated to: Bob Handy (Contact ID=3)", CStr(Mail("Body")))
                ' (XML carries the body's line ends as LF.)
                Assert.Contains("1 Beach Road" & vbLf & "Sunville", CStr(Mail("Body")))
            End SyncLock

            ' User Change Tracking shows the order's history, newest first, and the logon.
            ClickNav(Job.Main, "navuserchangetracking")
            Dim Tracking As panelUserChangeTracking = GeneralValue("pnlUserChangeTracking")
            Assert.True(Tracking.Visible)
            Member(Of DevExpress.XtraEditors.CheckEdit)(Tracking, "ckInserts").Checked = True
            Dim Tabs As DevExpress.XtraTab.XtraTabControl = Member(Of DevExpress.XtraTab.XtraTabControl)(Tracking, "tabPages")
            Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Tracking, "tbWorksOrders")
            Click(Tracking, "btnLoad")
            Dim History As DataRowView() = Member(Of BindingSource)(Tracking, "BSWorksOrders").List.Cast(Of DataRowView).ToArray
            ' (Leaving the list saved its InEscrow flag once more.)
            Assert.Equal({"Update", "Update", "Insert"}, History.Select(Function(R) CStr(R("StatusCode"))).ToArray)
            Assert.Equal("Replace pool pump", CStr(History(0)("Description")))
            Assert.Equal(100D, CDec(History(0)("WOEscrowCharge")))
            Assert.Equal(0D, CDec(History(2)("WOEscrowCharge")))
            Assert.Equal("Villa Sol", CStr(History(0)("MCPropertyName")))
            Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Tracking, "tbLogons")
            Click(Tracking, "btnLoad")
            Dim Logon As DataRowView = Member(Of BindingSource)(Tracking, "BSLogons").List.Cast(Of DataRowView).Single
            Assert.Equal("Mia Manager", CStr(Logon("Description")))
            Assert.Equal("Desktop", CStr(Logon("Application")))
            Assert.Equal("2014.018", CStr(Logon("Version")))
            Assert.Equal({"Email sent"}, Job.Boxes.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub ShowsTheCleaningScheduleOfADateRangeSavesAChangedCleanAndChargesIt()
        Using Job As New CompanyJob("cleans-test")
            ClickNav(Job.Main, "navcleaningschedule")
            Dim Panel As PanelCleaningSchedule = GeneralValue("pnlCleaningSchedule")
            Assert.True(Panel.Visible)
            Member(Of DevExpress.XtraEditors.DateEdit)(Panel, "dteStart").EditValue = Date.Today
            Member(Of DevExpress.XtraEditors.DateEdit)(Panel, "dteEnd").EditValue = Date.Today.AddDays(14)
            Click(Panel, "btnRefreshDates")
            Dim BSCleans As BindingSource = Member(Of BindingSource)(Panel, "BSCleans")
            Assert.Equal({200}, BSCleans.List.Cast(Of DataRowView).Select(Function(R) CInt(R("CleanID"))).ToArray)
            Dim Clean As DataRowView = BSCleans.Current
            Assert.Equal("Ann Guest", CStr(Clean("GuestName")))
            Assert.Equal(Date.Today.AddDays(7), CDate(Clean("NextBookingArriveDate")))
            Assert.True(CBool(Clean("BackToBack")))
            Assert.Equal(4, CInt(Clean("CleanerID")))
            Dim Cleaners As DataTable = Member(Of DevExpress.XtraEditors.GridLookUpEdit)(Panel, "cmbCleaner").Properties.DataSource
            Assert.Equal({"Cleo Clean", "Dot Duster"}, Cleaners.Rows.Cast(Of DataRow).Select(Function(R) CStr(R("FileAs"))).ToArray)

            ' Dot takes the clean and finishes it; SaveAll sends the change.
            Clean("CleanerID") = 5
            Clean("IsComplete") = True
            Clean("CleanComments") = "Towels replaced"
            Job.Main.SaveAllSettings()
            Assert.Empty(Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Dim Stored As DataRow = Job.Store.Table("Cleans").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 200)
                Assert.Equal(5, CInt(Stored("CleanerID")))
                Assert.Equal("Dot Duster", CStr(Stored("Cleaner")))
                Assert.True(CBool(Stored("IsComplete")))
                Assert.Equal("Towels replaced", CStr(Stored("Comments")))
            End SyncLock

            ' The later range holds the other clean.
            Member(Of DevExpress.XtraEditors.DateEdit)(Panel, "dteStart").EditValue = Date.Today.AddDays(20)
            Member(Of DevExpress.XtraEditors.DateEdit)(Panel, "dteEnd").EditValue = Date.Today.AddDays(40)
            Click(Panel, "btnRefreshDates")
            Assert.Equal({201}, BSCleans.List.Cast(Of DataRowView).Select(Function(R) CInt(R("CleanID"))).ToArray)

            ' Cleans to Owner Account lists both at the cost of a three-bedroom clean: the first
            ' is charged to the owner, the second set aside; none is left.
            ClickNav(Job.Main, "navcleansescrow")
            Dim ToCharge As panelCleansEscrow = GeneralValue("pnlCleansEscrow")
            Dim BSToCharge As BindingSource = Member(Of BindingSource)(ToCharge, "BSCleans")
            Assert.Equal({200, 201}, BSToCharge.List.Cast(Of DataRowView).Select(Function(R) CInt(R("ID"))).ToArray)
            Assert.Equal({90D, 90D}, BSToCharge.List.Cast(Of DataRowView).Select(Function(R) CDec(R("CleaningFee"))).ToArray)
            BSToCharge.List.Cast(Of DataRowView).First(Function(R) CInt(R("ID")) = 200)("Process") = -1
            BSToCharge.List.Cast(Of DataRowView).First(Function(R) CInt(R("ID")) = 201)("CleanIgnoreEscrow") = -1
            Job.Boxes.Answers("Process Cleans to Owner Account") = DialogResult.Yes
            Click(ToCharge, "btnProcess")
            Assert.Equal(0, BSToCharge.Count)
            Assert.Equal({"Process Cleans to Owner Account", "No cleans to process"}, Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Dim Charge As DataRow = Job.Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Single
                Assert.Equal(200, CInt(Charge("CleanID")))
                Assert.Equal(10, CInt(Charge("PropertyID")))
                Assert.Equal(90D, CDec(Charge("Debit")))
                Assert.Equal(Date.Today.AddDays(7), CDate(Charge("StatementDate")))
                Assert.True(CBool(Job.Store.Table("Cleans").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 201)("CleanIgnoreEscrow")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ADoubleClickedCleanIsMarkedScheduledAndSentWithTheEditsBeforeIt()
        Using Job As New CompanyJob("cleans-mark")
            ClickNav(Job.Main, "navcleaningschedule")
            Dim Panel As PanelCleaningSchedule = GeneralValue("pnlCleaningSchedule")
            Panel.GotoClean(200)
            Member(Of BindingSource)(Panel, "BSCleans").Current("CleanComments") = "Keys under the mat"
            ' In demo mode the double-click sends nothing; the edit and the mark go with the next save.
            Dim DoubleClick = Sub() GetType(PanelCleaningSchedule).GetMethod("GridViewCleaningSchedule_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Panel, New Object() {Nothing, EventArgs.Empty})
            SetGeneral("DemoMode", True)
            DoubleClick()
            SetGeneral("DemoMode", False)
            Job.Main.SaveAllSettings()
            Dim Stored As DataRow
            SyncLock Job.Store.Lock
                Stored = Job.Store.Table("Cleans").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 200)
                Assert.Equal("Keys under the mat", CStr(Stored("Comments")))
                Assert.True(CBool(Stored("ScheduledWithCleaner")))
            End SyncLock
            ' Out of demo mode a double-click sends the mark at once.
            DoubleClick()
            SyncLock Job.Store.Lock
                Assert.False(CBool(Stored("ScheduledWithCleaner")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ListsAddsAndRecategorisesContacts()
        Using Job As New CompanyJob("contacts-test")
            ClickNav(Job.Main, "navcontacts")
            Dim Panel As panelContacts = GeneralValue("pnlContacts")
            Assert.True(Panel.Visible)
            Dim BSContacts As BindingSource = Member(Of BindingSource)(Panel, "BSContacts")
            Assert.Equal({"Bob Handy", "Cleo Clean", "Dot Duster", "Gus General"}, BSContacts.List.Cast(Of DataRowView).Select(Function(R) CStr(R("FileAs"))).ToArray)

            ' Add: the new contact is filed under its name and focused.
            Member(Of Control)(Panel, "txtFirstName").Text = "Ann"
            Member(Of Control)(Panel, "txtLastName").Text = "Lee"
            Member(Of Control)(Panel, "txtCompanyName").Text = "Acme"
            Member(Of Control)(Panel, "txtEmailAddress").Text = "ann@acme.example"
            Click(Panel, "btnAddContact")
            Assert.Empty(Job.Boxes.Captions)
            Dim Added As DataRow
            SyncLock Job.Store.Lock
                Added = Job.Store.Table("Contacts").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("LastName")) = "Lee")
                Assert.Equal(1, CInt(Added("MCUserID")))
                Assert.Equal("Ann Lee", CStr(Added("FileAs")))
                Assert.Equal("Acme", CStr(Added("CompanyName")))
                Assert.Equal("ann@acme.example", CStr(Added("EmailAddress")))
            End SyncLock
            Assert.Equal(5, BSContacts.Count)
            Assert.Equal(CInt(Added("ID")), CInt(BSContacts.Current("ID")))

            ' Cleo is no cleaner any more: her clean is left without a cleaner.
            BSContacts.Position = BSContacts.Find("ID", 4)
            BSContacts.Current("Category") = 1
            Job.Main.SaveAllSettings()
            Assert.Empty(Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Assert.Equal("General", CStr(Job.Store.Table("Contacts").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 4)("CategoryName")))
                Assert.Equal(0, CInt(Job.Store.Table("Cleans").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 200)("CleanerID")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub AddingAContactKeepsTheEditsTheServerRefused()
        Using Job As New CompanyJob("contacts-refused-test")
            ClickNav(Job.Main, "navcontacts")
            Dim Panel As panelContacts = GeneralValue("pnlContacts")
            Dim BSContacts As BindingSource = Member(Of BindingSource)(Panel, "BSContacts")
            ' Dot's new e-mail typed, Gus's File As not yet filled in: the save is refused, so the add waits.
            BSContacts.Position = BSContacts.Find("ID", 5)
            BSContacts.Current("EmailAddress") = "dot@duster.example"
            BSContacts.Position = BSContacts.Find("ID", 6)
            BSContacts.Current("FileAs") = ""
            Member(Of Control)(Panel, "txtFirstName").Text = "Ann"
            Click(Panel, "btnAddContact")
            Assert.Equal({"Error"}, Job.Boxes.Captions.ToArray)
            BSContacts.Position = BSContacts.Find("ID", 5)
            Assert.Equal("dot@duster.example", CStr(BSContacts.Current("EmailAddress")))

            ' File As filled in, the add saves the edits and adds Ann.
            BSContacts.Position = BSContacts.Find("ID", 6)
            BSContacts.Current("FileAs") = "Gus General"
            Click(Panel, "btnAddContact")
            SyncLock Job.Store.Lock
                Assert.Equal("dot@duster.example", CStr(Job.Store.Table("Contacts").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 5)("EmailAddress")))
                Assert.Single(Job.Store.Table("Contacts").Rows.Cast(Of DataRow), Function(R) CStr(R("FileAs")) = "Ann")
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub AddsChecksAndDeletesAPropertysInventoryItems()
        Using Job As New CompanyJob("inventory-test")
            ClickNav(Job.Main, "navmcinventory")
            Dim Panel As PanelInventories = GeneralValue("pnlMCInventory")
            Assert.True(Panel.Visible)
            Dim BSInventory As BindingSource = Member(Of BindingSource)(Panel, "BSInventory")
            Assert.Equal({"Hair dryer"}, Items(BSInventory))
            Assert.Equal("Villa Sol", CStr(BSInventory.Current("MCPropertyName")))

            ' Add New asks for the item.
            Using Asker As New FormAnswerer(Function(F) F.Text = "New Inventory Item",
                                            Sub(F)
                                                AllControls(F).OfType(Of TextBox).First.Text = "Beach towels (6)"
                                                AllControls(F).OfType(Of Button).First(Function(B) B.Text.Replace("&", "") = "OK").PerformClick()
                                            End Sub)
                Click(Panel, "btnAddItem")
            End Using
            Assert.Empty(Job.Boxes.Captions)
            Assert.Equal({"Beach towels (6)", "Hair dryer"}, Items(BSInventory))

            ' The company checks the towels; SaveAll sends it.
            BSInventory.Position = BSInventory.Find("InventoryItem", "Beach towels (6)")
            BSInventory.Current("ItemOK") = True
            BSInventory.Current("MCComments") = "Two stained"
            Job.Main.SaveAllSettings()
            SyncLock Job.Store.Lock
                Dim Towels As DataRow = Job.Store.Table("Inventory").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("InventoryItem")) = "Beach towels (6)")
                Assert.Equal(10, CInt(Towels("PropertyID")))
                Assert.True(CBool(Towels("ItemOK")))
                Assert.Equal("Two stained", CStr(Towels("MCComments")))
            End SyncLock

            ' Delete, once confirmed, removes the hair dryer.
            BSInventory.Position = BSInventory.Find("InventoryItem", "Hair dryer")
            Job.Boxes.Answers("Delete Item") = DialogResult.Yes
            Click(Panel, "btnDeleteItem")
            Assert.Equal({"Beach towels (6)"}, Items(BSInventory))
            SyncLock Job.Store.Lock
                Assert.Equal({"Beach towels (6)", "Pool net"}, Job.Store.Table("Inventory").Rows.Cast(Of DataRow).Select(Function(R) CStr(R("InventoryItem"))).OrderBy(Function(S) S).ToArray)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ShowsNotificationsWithTheirPopupAndKeepsTheVoicemails()
        Using Job As New CompanyJob("notifications-test")
            ' The pane's poll (the program's own web-service instance) brings the notifications;
            ' the forced one pops up until it is ticked read and closed.
            Dim MyProject As Type = GetType(PanelAccount).Assembly.GetType("PelveNex.My.MyProject")
            Dim Services As Object = MyProject.GetProperty("WebServices", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
            Dim Poller As CylavioWS.Cylavio = Services.GetType().GetProperty("Cylavio").GetValue(Services)
            Poller.Url = CType(GeneralValue("VS"), CylavioWS.Cylavio).Url
            Dim Pane As PanelNotifications = Member(Of PanelNotifications)(Job.Main, "pnlNotifications")
            Dim BSNotifications As BindingSource = Member(Of BindingSource)(Pane, "BSNotifications")
            Dim PopupText As String = Nothing
            Try
                Using Reader As New FormAnswerer(Function(F) TypeOf F Is frmPopupNotification,
                                                 Sub(F)
                                                     PopupText = Member(Of Control)(F, "txtMessage").Text
                                                     Member(Of DevExpress.XtraEditors.CheckEdit)(F, "ckRead").Checked = True
                                                     Click(F, "btnClose")
                                                 End Sub)
                    Pane.StartTimer(True)
                    Dim Until As Date = Date.Now.AddSeconds(20)
                    Do While (BSNotifications.Count = 0 OrElse PopupText Is Nothing) AndAlso Date.Now < Until
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    Loop
                End Using
            Finally
                Pane.StopTimer()
            End Try
            Assert.Equal({"Boiler service due", "New booking at Villa Sol"}, BSNotifications.List.Cast(Of DataRowView).Select(Function(R) CStr(R("Subject"))).ToArray)
            Assert.Equal("The boiler" & Environment.NewLine & "needs its yearly service.", PopupText)
            SyncLock Job.Store.Lock
                Dim Boiler As DataRow = Job.Store.Table("Notifications").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 2)
                Assert.True(CBool(Boiler("Read")))
                Assert.False(CBool(Boiler("ForcePopup")))
            End SyncLock

            ' Choosing the booking's notification shows its message and marks it read.
            BSNotifications.Position = BSNotifications.Find("ID", 1)
            Assert.Equal("Ben Guest booked" & Environment.NewLine & "two weeks.", Member(Of Control)(Pane, "txtMemo").Text)
            SyncLock Job.Store.Lock
                Assert.True(CBool(Job.Store.Table("Notifications").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 1)("Read")))
            End SyncLock

            ' The dashboard's Voicemail tab lists the week's messages with their property and caller.
            ClickNav(Job.Main, "navdashboard")
            Dim Dashboard As panelDashBoard = GeneralValue("pnlDashboard")
            Member(Of DevExpress.XtraTab.XtraTabControl)(Dashboard, "tbTiles").SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Dashboard, "tbVoicemail")
            Application.DoEvents()
            Dim Voicemail As Voicemail = Member(Of Voicemail)(Dashboard, "Voicemail1")
            Dim BSVoicemails As BindingSource = Member(Of BindingSource)(Voicemail, "BSVoicemails")
            Assert.Equal({301}, BSVoicemails.List.Cast(Of DataRowView).Select(Function(R) CInt(R("ID"))).ToArray)
            Assert.Equal("Villa Sol", CStr(BSVoicemails.Current("MCPropertyName")))
            Assert.Equal("Bob Handy", CStr(BSVoicemails.Current("FileAs")))

            ' A comment and the heard mark go with SaveAll; Delete, once confirmed, removes it.
            BSVoicemails.Current("Comments") = "Called back"
            BSVoicemails.Current("Listened") = True
            Job.Main.SaveAllSettings()
            SyncLock Job.Store.Lock
                Dim Stored As DataRow = Job.Store.Table("Voicemails").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 301)
                Assert.Equal("Called back", CStr(Stored("Comments")))
                Assert.True(CBool(Stored("Listened")))
            End SyncLock
            Job.Boxes.Answers("Delete voicemail?") = DialogResult.Yes
            Click(Voicemail, "btnDeleteVoicemail")
            Assert.Equal(0, BSVoicemails.Count)
            SyncLock Job.Store.Lock
                Assert.Equal({300}, Job.Store.Table("Voicemails").Rows.Cast(Of DataRow).Select(Function(R) CInt(R("ID"))).ToArray)
            End SyncLock
        End Using
    End Sub

    ''' <summary>
    ''' Answers the program's message boxes (they would wait for a user): with the answer given
    ''' for their caption, else by closing them; keeps their captions and texts.
    ''' </summary>
    Private Class MessageBoxes
        Implements IDisposable

        Public ReadOnly Captions As New List(Of String)
        Public ReadOnly Texts As New List(Of String)
        Public ReadOnly Answers As New Dictionary(Of String, DialogResult)
        Private ReadOnly Ticker As New Timer With {.Interval = 200}

        Public Sub New()
            AddHandler Ticker.Tick, AddressOf Answer
            Ticker.Start()
        End Sub

        Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
            For Each F As Form In Application.OpenForms.Cast(Of Form).Where(Function(M) M.GetType().Name = "MessageBoxForm").ToList
                Captions.Add(F.Text)
                ' Mono's message box keeps its text in this field.
                Texts.Add(CStr(F.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F)))
                Dim Result As DialogResult
                If Answers.TryGetValue(F.Text, Result) Then F.DialogResult = Result Else F.Close()
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Ticker.Dispose()
        End Sub
    End Class

    Private Shared Function Items(ByVal BSInventory As BindingSource) As String()
        Return BSInventory.List.Cast(Of DataRowView).Select(Function(R) CStr(R("InventoryItem"))).ToArray
    End Function

    ''' <summary>
    ''' The company signed in on the main window, past its licence check (in this process only),
    ''' with its data seeded; on Dispose signed out and its data file removed.
    ''' </summary>
    Private Class CompanyJob
        Inherits ServiceJob(Of MessageBoxes)

        Public ReadOnly Main As frmCylavio

        Public Sub New(ByVal Prefix As String)
            MyBase.New(Prefix, AddressOf Seed)
            Main = OfficeManagerSignedOn(Boxes.Captions, Boxes.Texts)
            Assert.Equal(10, CInt(GeneralValue("PropertyID")))
        End Sub

        ''' <summary>
        ''' A management company with its office manager (a SecureTrack staff user with every
        ''' right), its owner's property with two stays, a works order, a handyman (staff), two
        ''' cleaners and a general contact; one clean on the first departure (a back-to-back) and
        ''' one a month on; an owner-account category; the cost of a three-bedroom clean (the
        ''' properties have three); two inventory items (one of another property); two
        ''' notifications (one to pop up); a voicemail of this week and an older one.
        ''' </summary>
        Private Shared Sub Seed(ByVal Store As CylavioServer.DataStore)
            SyncLock Store.Lock
                SeedCompanyAndOwner(Store)
                SeedOfficeManager(Store)
                For Each P As Object() In {New Object() {10, "Villa Sol", "1 Beach Road"}, New Object() {11, "Casa Luna", "2 Hill Street"}}
                    Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                        {"ID", P(0)}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", P(1)}, {"PropertyAddress1", P(2)}, {"PropertyCity", "Sunville"}, {"Bedrooms", 3},
                        {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Next
                Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                    {"ID", 100}, {"PropertyID", 10}, {"DateFrom", Date.Today}, {"DateTo", Date.Today.AddDays(7)}, {"Name", "Ann Guest"}}))
                Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                    {"ID", 101}, {"PropertyID", 10}, {"DateFrom", Date.Today.AddDays(7)}, {"DateTo", Date.Today.AddDays(30)}, {"Name", "Ben Guest"}}))
                Store.Table("WorksOrders").Rows.Add(NewRow(Store, "WorksOrders", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"Name", "Fix the gate"}, {"DateFrom", Date.Today.AddDays(2)}, {"DateTo", Date.Today.AddDays(3)}}))
                Store.Table("EscrowCategories").Rows.Add(1, 1, "Maintenance")
                Store.Table("CleaningCosts").Rows.Add(NewRow(Store, "CleaningCosts", New Dictionary(Of String, Object) From {{"ID", 1}, {"MCUserID", 1}, {"Bedrooms", 3}, {"CleaningFee", 90D}}))
                Dim Contact = Sub(ID As Integer, FileAs As String, Category As Integer, StaffMember As Integer)
                                  Store.Table("Contacts").Rows.Add(NewRow(Store, "Contacts", New Dictionary(Of String, Object) From {
                                      {"ID", ID}, {"MCUserID", 1}, {"FirstName", FileAs.Split(" "c)(0)}, {"LastName", FileAs.Split(" "c)(1)}, {"FileAs", FileAs},
                                      {"Category", Category}, {"StaffMember", StaffMember}}))
                              End Sub
                Contact(3, "Bob Handy", 4, -1)
                Contact(4, "Cleo Clean", 5, 0)
                Contact(5, "Dot Duster", 5, 0)
                Contact(6, "Gus General", 1, 0)
                Store.Table("Contacts").Rows(0)("EmailAddress") = "bob@handy.example"
                Store.Table("Cleans").Rows.Add(NewRow(Store, "Cleans", New Dictionary(Of String, Object) From {
                    {"ID", 200}, {"PropertyID", 10}, {"BookingID", 100}, {"Date", Date.Today.AddDays(7)}, {"CleanerID", 4}, {"Cleaner", "Cleo Clean"}}))
                Store.Table("Cleans").Rows.Add(NewRow(Store, "Cleans", New Dictionary(Of String, Object) From {
                    {"ID", 201}, {"PropertyID", 10}, {"BookingID", 101}, {"Date", Date.Today.AddDays(30)}}))
                Store.Table("Inventory").Rows.Add(NewRow(Store, "Inventory", New Dictionary(Of String, Object) From {{"ID", 1}, {"PropertyID", 10}, {"InventoryItem", "Hair dryer"}}))
                Store.Table("Inventory").Rows.Add(NewRow(Store, "Inventory", New Dictionary(Of String, Object) From {{"ID", 2}, {"PropertyID", 11}, {"InventoryItem", "Pool net"}}))
                Store.Table("Notifications").Rows.Add(NewRow(Store, "Notifications", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"UserID", 1}, {"Type", 2}, {"Subject", "New booking at Villa Sol"}, {"Message", "Ben Guest booked<br>two weeks."}, {"BookingID", 101},
                    {"DateAdded", Date.Now.AddHours(-2)}}))
                Store.Table("Notifications").Rows.Add(NewRow(Store, "Notifications", New Dictionary(Of String, Object) From {
                    {"ID", 2}, {"UserID", 1}, {"Type", 4}, {"Subject", "Boiler service due"}, {"Message", "The boiler<br>needs its yearly service."}, {"ForcePopup", True},
                    {"DateAdded", Date.Now.AddHours(-1)}}))
                Store.Table("Voicemails").Rows.Add(NewRow(Store, "Voicemails", New Dictionary(Of String, Object) From {
                    {"ID", 300}, {"MCUserID", 1}, {"DateReceived", Date.Today.AddDays(-30)}, {"FromNumber", "+15550100"}, {"MessageURL", "http://127.0.0.1/rec/300"}}))
                Store.Table("Voicemails").Rows.Add(NewRow(Store, "Voicemails", New Dictionary(Of String, Object) From {
                    {"ID", 301}, {"MCUserID", 1}, {"DateReceived", Date.Today.AddDays(-1)}, {"FromNumber", "+15550123"}, {"MessageURL", "http://127.0.0.1/rec/301"},
                    {"PropertyID", 10}, {"ContactID", 3}}))
                Store.Save()
            End SyncLock
        End Sub
    End Class

End Class
