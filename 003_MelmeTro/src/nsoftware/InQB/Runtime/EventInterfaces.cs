// Event sinks of the InQB components: each component forwards its five On* hooks to one of these.
namespace nsoftware.InQB
{
    public interface IEAccountEvents
    {
        void Error(int code, string description);
        void SSLServerAuthentication(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void SSLStatus(string message);
        void Status(string message);
        void Warning(int code, string description);
    }

    public interface IEAdjustInventoryEvents
    {
        void Error(int code, string description);
        void SSLServerAuthentication(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void SSLStatus(string message);
        void Status(string message);
        void Warning(int code, string description);
    }

    public interface IEBillEvents
    {
        void OnItemUpdated(int code, string description);
        void OnDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnMessageReceived(string message);
        void OnNoticeReceived(string message);
        void OnFieldChanged(int code, string description);
    }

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
        void Error(int code, string description);
        void SSLServerAuthentication(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void SSLStatus(string message);
        void Status(string message);
        void Warning(int code, string description);
    }

    public interface IECCCreditEvents
    {
        void QBResponse(int code, string description);
        void SSLServerAuthentication(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void SSLStatus(string message);
        void StatusEvent(string message);
        void ProgressChanged(int code, string description);
    }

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
        void Error(int code, string description);
        void SSLServerAuthentication(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void SSLStatus(string message);
        void Status(string message);
        void Warning(int code, string description);
    }

    public interface IEEmployeeEvents
    {
        void Error(int code, string description);
        void SSLServerAuthentication(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void SSLStatus(string message);
        void Status(string message);
        void Warning(int code, string description);
    }

    public interface IEEstimateEvents
    {
        void Error(int code, string description);
        void SSLServerAuthentication(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void SSLStatus(string message);
        void Status(string message);
        void Warning(int code, string description);
    }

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

    public interface IEObjSearchEvents
    {
        void FireItemFound(int code, string description);
        void FireDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void FireStatusChanged(string message);
        void FireErrorRaised(string message);
        void FireProgressChanged(int code, string description);
    }

    public interface IEPurchaseOrderEvents
    {
        void OnLineChanged(int code, string description);
        void OnBinaryDataReceived(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnMessage(string message);
        void OnStatus(string message);
        void OnLineItem(int code, string description);
    }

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

    public interface IESalesOrderEvents
    {
        void OnLineChanged(int code, string description);
        void OnFileChanged(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void OnStatusChanged(string message);
        void OnErrorChanged(string message);
        void OnLineRemoved(int code, string description);
    }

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
        void Error(int code, string description);
        void SSLServerAuthentication(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void SSLStatus(string message);
        void Status(string message);
        void Warning(int code, string description);
    }

    public interface IEVendorEvents
    {
        void Error(int code, string description);
        void Log(byte[] certEncoded, string certSubject, string certIssuer, string status, bool[] accept);
        void Request(string message);
        void Response(string message);
        void Transfer(int code, string description);
    }

    public interface IEAddressEvents
    {
        void Error(int code, string description);
    }

    internal interface IELineItemGroupsEvents
    {
        void FireGroupChanged(int code, string text);
    }
}
