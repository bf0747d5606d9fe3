Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The guest card payment job of the Credit Card Processing panel: a pending payment is charged
''' through the company's merchant account, then entered as a guest payment and in the owner
''' account.
''' </summary>
Public Class CreditCardProcessingTests

    <Fact>
    Public Sub TakesAPendingPaymentThroughTheMerchantAccountAndEntersItInTheOwnerAccount()
        Dim DataFile As String = NewDataFile("cc-test")
        Dim Store As New CylavioServer.DataStore(DataFile)
        Seed(Store)
        StartService(Store)

        Dim Closer As New MessageBoxCloser
        Dim Window As Form = Nothing
        Try
            ' A real logon: the company's licence has expired, so the program leaves MC mode and
            ' turns demo mode on.
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            Assert.Equal("1", Account.LogOn("sunnymc", "pw-test", "", False))
            Dim User As CylavioS.SecureUsers = GeneralValue("eUser")
            Assert.False(User.MC)
            Assert.True(CBool(GeneralValue("DemoMode")))
            PastTheLicenceCheck()

            Dim Panel As New PanelCreditCardProcessing
            Window = Host(Panel)
            Panel.BindCardGrid()

            Dim BSCC As BindingSource = Member(Of BindingSource)(Panel, "BSCC")
            Assert.True(Member(Of Control)(Panel, "grpMerchantButtons").Visible)
            Assert.Equal(1, CInt(BSCC.Current("ID")))
            Assert.Equal("4111111111111111", Member(Of Control)(Panel, "txtCardNumber").Text)

            ' Take Payment, then Process: the card processor declines.
            Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckEmailGuestNotification").Checked = True
            Click(Panel, "btnMerchantTakePayment")
            Click(Panel, "btnProcessPayment")
            Assert.Contains("Payment", Closer.Captions)
            Assert.Equal(3, CInt(StoredPayment(Store)("Status")))
            Assert.Equal(3, CInt(BSCC.Current("Status")))

            ' The test's own switch in the data lets the card processor approve.
            SyncLock Store.Lock
                Store.Table("MerchantAccounts").Rows(0)("GatewayApproves") = True
            End SyncLock
            Click(Panel, "btnMerchantTakePayment")
            Click(Panel, "btnProcessPayment")
            Dim Payment As DataRow = StoredPayment(Store)
            Assert.Equal(1, CInt(Payment("Status")))
            Assert.NotEqual("", CStr(Payment("AuthCode")))
            Assert.Equal(1, CInt(BSCC.Current("ID")))
            Assert.Equal(1, CInt(BSCC.Current("Status")))
            Assert.Equal(CStr(Payment("AuthCode")), CStr(BSCC.Current("AuthCode")))
            SyncLock Store.Lock
                Dim Email As DataRow = Store.Table("Emails").Rows.Cast(Of DataRow).Single()
                Assert.Equal("ann@example.com", CStr(Email("ToAddress")))
                Assert.Equal("Payment received for Villa Sol", CStr(Email("Subject")))
                Assert.Equal("Dear Ann Guest, we received 500.00.", CStr(Email("Body")))
            End SyncLock

            ' Enter it as the booking's guest payment and in the owner account, less the 3% Visa fee.
            Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckAddGuestPayment").Checked = True
            Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckApplyToOwnerAccount").Checked = True
            Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckDeductCardFees").Checked = True
            Click(Panel, "btnEnterIntoAccount")
            Assert.Equal("500", Member(Of Control)(Panel, "txtEscrowAmount").Text)
            Click(Panel, "btnProcessIntoEscrow")
            SyncLock Store.Lock
                Dim Guest As DataRow = Store.Table("GuestPayments").Rows.Cast(Of DataRow).Single()
                Assert.Equal(100, CInt(Guest("BookingID")))
                Assert.Equal(500D, CDec(Guest("C1Amount")))
                Dim Entries = Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("PropertyID")) = 10).ToList
                Assert.Equal(500D, Entries.Sum(Function(R) CDec(R("Credit"))))
                Assert.Equal(15D, Entries.Sum(Function(R) CDec(R("Debit"))))
            End SyncLock
            Assert.True(CBool(StoredPayment(Store)("EnteredIntoEscrow")))
            Assert.True(CBool(BSCC.Current("EnteredIntoEscrow")))
            Assert.True(CBool(BSCC.Current("EnteredIntoGuestPayment")))
        Finally
            Closer.Dispose()
            If Window IsNot Nothing Then Window.Dispose()
            File.Delete(DataFile)
        End Try
    End Sub

    <Fact>
    Public Sub AssignsAPaymentToABookingPickedAroundItsArrivalDay()
        Dim Shown As String = Nothing
        Using Job As New ServiceJob(Of MessageBoxCloser)("cc-assign-test", AddressOf Seed),
              Picker As New FormAnswerer(Function(F) TypeOf F Is frmBookingPicker, Sub(F)
                                                                                    Shown = Member(Of Control)(F, "lblBookingCount").Text
                                                                                    Click(F, "btnOK")
                                                                                    F.Close()
                                                                                End Sub)
            SyncLock Job.Store.Lock
                StoredPayment(Job.Store)("BookingID") = 0
            End SyncLock
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Main.ShowCreditCardScreen()
            Click(GeneralValue("pnlMCCC"), "btnAssignToBooking")
            ' The picker lists the booking that arrives on the payment's arrival day.
            Assert.Equal("Displaying 1 booking", Shown)
            Assert.Equal(100, CInt(StoredPayment(Job.Store)("BookingID")))
        End Using
    End Sub

    ''' <summary>
    ''' A management company (its licence long expired, as the stand-in reports for everyone), its
    ''' owner's property with a booking, a guest's pending card payment for it, the company's Visa fee,
    ''' its merchant account and an enabled "payment approved" template.
    ''' </summary>
    Private Shared Sub Seed(ByVal Store As CylavioServer.DataStore)
        SyncLock Store.Lock
            SeedCompanyAndOwner(Store)
            Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                {"ID", 10}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Sol"}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
            Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                {"ID", 100}, {"PropertyID", 10}, {"DateFrom", Date.Today.AddDays(20)}, {"DateTo", Date.Today.AddDays(27)}, {"Name", "Ann Guest"}}))
            Store.Table("CCPayments").Rows.Add(NewRow(Store, "CCPayments", New Dictionary(Of String, Object) From {
                {"ID", 1}, {"PropertyID", 10}, {"BookingID", 100}, {"PaymentType", 0}, {"Status", 0}, {"DateAdded", Date.Now},
                {"StatusDate", Date.Now}, {"ArrivalDate", Date.Today.AddDays(20)}, {"Amount", 500D}, {"GuestName", "Ann Guest"},
                {"Email", "ann@example.com"}, {"CardType", "Visa"}, {"CardNumber", "4111111111111111"}, {"ExpiryDate", "12/30"},
                {"SecurityCode", "123"}, {"NameOnCard", "A Guest"}, {"BAddress", "1 Harbour Road"}}))
            Store.Table("MCCreditCards").Rows.Add(NewRow(Store, "MCCreditCards", New Dictionary(Of String, Object) From {
                {"ID", 1}, {"MCUserID", 1}, {"CardType", "Visa"}, {"Percentage", 3D}}))
            Store.Table("MerchantAccounts").Rows.Add(NewRow(Store, "MerchantAccounts", New Dictionary(Of String, Object) From {
                {"MCUserID", 1}, {"PEMFile", "sunny.pem"}}))
            Store.Table("CCEmailTemplates").Rows.Add(NewRow(Store, "CCEmailTemplates", New Dictionary(Of String, Object) From {
                {"MCUserID", 1}, {"PaymentApprovedTemplateEnabled", True}, {"PaymentApprovedSubject", "Payment received for [PropertyName]"},
                {"PaymentApproved", "Dear [GuestName], we received [AmountPaid]."}}))
            Store.Save()
        End SyncLock
    End Sub

    Private Shared Function StoredPayment(ByVal Store As CylavioServer.DataStore) As DataRow
        SyncLock Store.Lock
            Return Store.Table("CCPayments").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 1)
        End SyncLock
    End Function

End Class
