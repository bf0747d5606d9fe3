// Event sinks of the InQB components: each component forwards its five On* hooks to one of these.
namespace nsoftware.InQB
{
    /// <summary>
    /// Like every five-member interface here, its members take, in order, (int, string), (byte[],
    /// string, string, string, bool[]), (string), (string) and (int, string). Only the names
    /// change, so handling code that works by position can be written once.
    /// </summary>
    public interface IEAccountEvents
    {
        void wK(int code, string description);
        /// <summary>
        /// accept is an array, so values an implementer stores in its elements are seen by the
        /// caller after the call returns.
        /// </summary>
        void t(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void uK(string message);
        void uE(string message);
        void wE(int code, string description);
    }

    /// <summary>
    /// Its names differ from those of IEAccountEvents, so a class implementing both needs a method
    /// for each name, even where the parameter lists match.
    /// </summary>
    public interface IEAdjustInventoryEvents
    {
        void wi(int code, string description);
        void A(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void uN(string message);
        void ui(string message);
        void ww(int code, string description);
    }

    /// <summary>
    /// IEBillPaymentEvents declares exactly these members, so one class can implement both
    /// interfaces with a single set of public methods.
    /// </summary>
    public interface IEBillEvents
    {
        void OnItemUpdated(int code, string description);
        void OnDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnMessageReceived(string message);
        void OnNoticeReceived(string message);
        void OnFieldChanged(int code, string description);
    }

    /// <summary>
    /// Matches IEBillEvents member for member.
    /// </summary>
    public interface IEBillPaymentEvents
    {
        void OnItemUpdated(int code, string description);
        void OnDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnMessageReceived(string message);
        void OnNoticeReceived(string message);
        void OnFieldChanged(int code, string description);
    }

    public interface IECCChargeEvents
    {
        void wh(int code, string description);
        void v(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void uu(string message);
        void uh(string message);
        void wm(int code, string description);
    }

    /// <summary>
    /// None of its names occurs in any other interface here, so its handlers cannot be shared by
    /// name.
    /// </summary>
    public interface IECCCreditEvents
    {
        void QBResponse(int code, string description);
        void SSLServerAuthentication(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void SSLStatus(string message);
        void StatusEvent(string message);
        void ProgressChanged(int code, string description);
    }

    /// <summary>
    /// IECompanyEvents declares the same five members, so one set of Fire methods serves both.
    /// </summary>
    public interface IECheckEvents
    {
        void FireRecord(int code, string description);
        void FireData(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void FireMessage(string message);
        void FireError(string message);
        void FireStatus(int code, string description);
    }

    public interface IECompanyEvents
    {
        void FireRecord(int code, string description);
        void FireData(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void FireMessage(string message);
        void FireError(string message);
        void FireStatus(int code, string description);
    }

    /// <summary>
    /// Shares all five members with IECustomerEvents.
    /// </summary>
    public interface IECreditMemoEvents
    {
        void IndexedValueChanged(int code, string description);
        void DataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void ValueChanged(string message);
        void ErrorMessage(string message);
        void IndexedStatusChanged(int code, string description);
    }

    public interface IECustomerEvents
    {
        void IndexedValueChanged(int code, string description);
        void DataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void ValueChanged(string message);
        void ErrorMessage(string message);
        void IndexedStatusChanged(int code, string description);
    }

    public interface IEDepositEvents
    {
        void wq(int code, string description);
        void q(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void uy(string message);
        void uq(string message);
        void wg(int code, string description);
    }

    public interface IEEmployeeEvents
    {
        void wx(int code, string description);
        void g(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void ug(string message);
        void ux(string message);
        void wL(int code, string description);
    }

    public interface IEEstimateEvents
    {
        void wz(int code, string description);
        void x(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void uL(string message);
        void uz(string message);
        void RK(int code, string description);
    }

    /// <summary>
    /// Shares all five members with IEItemEvents.
    /// </summary>
    public interface IEInvoiceEvents
    {
        void FireLineMessage(int code, string description);
        void FireFileData(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void FireStatusMessage(string message);
        void FireWarning(string message);
        void FireFieldChanged(int code, string description);
    }

    public interface IEItemEvents
    {
        void FireLineMessage(int code, string description);
        void FireFileData(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void FireStatusMessage(string message);
        void FireWarning(string message);
        void FireFieldChanged(int code, string description);
    }

    /// <summary>
    /// Shares all five members with IEJournalEntryEvents. Its OnLineChanged and OnMessage also
    /// match those in IEPurchaseOrderEvents and IEReceivePaymentEvents, so a class implementing
    /// several of these supplies each of those names once.
    /// </summary>
    public interface IEItemReceiptEvents
    {
        void OnLineChanged(int code, string description);
        void OnDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnMessage(string message);
        void OnWarning(string message);
        void OnProgress(int code, string description);
    }

    public interface IEJournalEntryEvents
    {
        void OnLineChanged(int code, string description);
        void OnDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnMessage(string message);
        void OnWarning(string message);
        void OnProgress(int code, string description);
    }

    /// <summary>
    /// Its names occur in no other interface here.
    /// </summary>
    public interface IEObjSearchEvents
    {
        void FireItemFound(int code, string description);
        void FireDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void FireStatusChanged(string message);
        void FireErrorRaised(string message);
        void FireProgressChanged(int code, string description);
    }

    /// <summary>
    /// Shares all five members with IEReceivePaymentEvents.
    /// </summary>
    public interface IEPurchaseOrderEvents
    {
        void OnLineChanged(int code, string description);
        void OnBinaryDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnMessage(string message);
        void OnStatus(string message);
        void OnLineItem(int code, string description);
    }

    /// <summary>
    /// OnDataReceived has the same signature as in IEBillEvents, IEBillPaymentEvents,
    /// IEItemReceiptEvents and IEJournalEntryEvents, so one public method can serve all of them.
    /// </summary>
    public interface IEQBObjectEvents
    {
        void OnItemChanged(int code, string description);
        void OnDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnLabelChanged(string message);
        void OnDescriptionChanged(string message);
        void OnCodeChanged(int code, string description);
    }

    public interface IEReceivePaymentEvents
    {
        void OnLineChanged(int code, string description);
        void OnBinaryDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnMessage(string message);
        void OnStatus(string message);
        void OnLineItem(int code, string description);
    }

    /// <summary>
    /// OnLineChanged matches the one in IEItemReceiptEvents, IEJournalEntryEvents,
    /// IEPurchaseOrderEvents and IEReceivePaymentEvents, while its other four names are its own.
    /// </summary>
    public interface IESalesOrderEvents
    {
        void OnLineChanged(int code, string description);
        void OnFileChanged(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnStatusChanged(string message);
        void OnErrorChanged(string message);
        void OnLineRemoved(int code, string description);
    }

    /// <summary>
    /// IETimeTrackingEvents and IEVendorEvents declare these same five members, so one class can
    /// implement all three with one set of methods.
    /// </summary>
    public interface IESalesReceiptEvents
    {
        void Error(int code, string description);
        void Log(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void Request(string message);
        void Response(string message);
        void Transfer(int code, string description);
    }

    public interface IETimeTrackingEvents
    {
        void Error(int code, string description);
        void Log(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void Request(string message);
        void Response(string message);
        void Transfer(int code, string description);
    }

    public interface IEVendorCreditEvents
    {
        void fK(int code, string description);
        void Em(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void hL(string message);
        void hz(string message);
        void fE(int code, string description);
    }

    public interface IEVendorEvents
    {
        void Error(int code, string description);
        void Log(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void Request(string message);
        void Response(string message);
        void Transfer(int code, string description);
    }

    /// <summary>
    /// Unlike the interfaces above, it declares a single member taking (int, string).
    /// </summary>
    public interface IEAddressEvents
    {
        void wN(int code, string description);
    }

    internal interface IELineItemGroupsEvents
    {
        /// <summary>
        /// Internal, so code outside this assembly cannot see it unless access is granted; its one
        /// member takes (int, string).
        /// </summary>
        void FireGroupChanged(int code, string text);
    }
}
