/*
 * Wraps one BillPaymentTransaction behind flat read, write, list and execute members, and forwards
 * events to an optional IEBillPaymentEvents sink, in the same pattern as the bill wrapper. The
 * constructor builds the transaction with this instance as both arguments, then sets fifteen
 * members to empty text, false or zero. A QbException during that setup is discarded, and the
 * steps after it are skipped. Writers and Execute members turn QbException into InQBException,
 * while readers and list members let exceptions through as thrown. One editable list holds
 * AppliedToTransaction entries. Dispose releases the transaction, after which members that touch
 * it dereference null.
 */
namespace nsoftware.InQB{
using System;
using QbXml.Transactions;
/// <summary>
/// Hands itself to the transaction as both constructor arguments, so calls the transaction makes
/// through them run on this instance.
/// </summary>
public class EBillPayment : IBillPaymentCallbacks, IComponentHost, IChargeSettings, System.IDisposable {
  public EBillPayment() : this (null) {}
  
  /// <summary>
  /// The owned transaction. It is null when its constructor threw QbException or after Dispose, and
  /// members that use it then throw NullReferenceException.
  /// </summary>
  private BillPaymentTransaction payment = null;

  private IEBillPaymentEvents events = null;

  /// <summary>
  /// The sink is stored before the transaction is built, so Raise calls made during construction
  /// already see it.
  /// </summary>
  public EBillPayment(IEBillPaymentEvents events) {
    this.events = events; 
    // The fifteen setters run in order after the transaction is assigned, and a QbException at one
    // skips the rest. For example, if SetMemo, the eighth, threw, the seven calls before it would
    // stand and the seven from SetPayeeId through SetTxnDate would not run. SetConnectionString
    // appears twice, uncast and through QbConnection, which may reach different declarations.
    try {      this.payment = new BillPaymentTransaction(this, this);       payment.SetConnectionString("");       payment.SetMessageSetId("");       payment.BuildGetXml("");       payment.NotifyStatusText("");       payment.SendRequest("");       payment.SetCreditCardAccountName("");       payment.SetIsToBePrinted(false);       payment.SetMemo("");       payment.SetPayeeId("");       payment.SetPayeeName("");       payment.SetPaymentMethod(0);       ((QbConnection)payment).SetConnectionString("");       payment.SetRequestMode(0);       payment.SetRefNumber("");       payment.SetTxnDate("");     } catch (QbException e) {}
  }

  /// <summary>
  /// Repeated calls do nothing once the field is null; the event sink is kept.
  /// </summary>
  public void Dispose() {
    if (payment != null) {      payment.Dispose();      payment = null;    }
  }
  /// <summary>
  /// Readers return the transaction's value directly and catch nothing, so a QbException from a
  /// getter is not wrapped.
  /// </summary>
  public String ReadPaymentPrimaryText()  {  return payment.GetAddress();  }
  public String ReadPaymentSecondaryText()  {  return payment.GetAmount();  }
  public String ReadPaymentTertiaryText()  {  return payment.GetXPathText();  }
  public void WritePaymentPrimaryText(String value)  {     try {      this.payment.SetConnectionString(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentQuaternaryText()  {  return payment.GetXChildCount();  }
  public void WritePaymentSecondaryText(String value)  {     try {      this.payment.SetMessageSetId(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The list is the GetAppliedToTxns collection, fetched again on each call. An out-of-range index
  /// raises that collection's own exception, not InQBException.
  /// </summary>
  public void RemovePaymentListItem(int index) {    this.payment.GetAppliedToTxns().RemoveAt(index);  }
  public void ClearPaymentListItems() {    payment.GetAppliedToTxns().Clear();  }
  /// <summary>
  /// Appends a blank AppliedToTransaction whose index is the count before the call, so the first
  /// add on an empty list creates entry 0.
  /// </summary>
  public void AddPaymentListItem() {    payment.GetAppliedToTxns().Add(new AppliedToTransaction());  }
  public int GetPaymentListCount() {    return payment.GetAppliedToTxns().Count;  }
  /// <summary>
  /// Reader and writer numbers don't pair: WritePaymentItemOne calls SetTypeName while this reads
  /// OwnerHasName, and items Eight to Eleven have readers only. Each accessor casts the entry to
  /// AppliedToTransaction, so an entry of another type throws InvalidCastException.
  /// </summary>
  public String ReadPaymentItemOne(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).OwnerHasName();  }
  public String ReadPaymentItemTwo(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).OwnerHasKey();  }
  public String ReadPaymentItemThree(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).OwnerLacksValue();  }
  public void WritePaymentItemOne(int index, String value)  {     try {      ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetTypeName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentItemFour(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).GetOrdinal();  }
  public void WritePaymentItemTwo(int index, String value)  {     try {      ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetModTag(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentItemFive(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).MarkModified();  }
  public void WritePaymentItemThree(int index, String value)  {     try {      ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetEntityTypeName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentItemSix(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).IsModified();  }
  public void WritePaymentItemFour(int index, String value)  {     try {      ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetValueText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentItemSeven(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).MarkForced();  }
  public void WritePaymentItemFive(int index, String value)  {     try {      ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetOtherText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void WritePaymentItemSix(int index, String value)  {     try {      ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetPaymentAmount(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentItemEight(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).GetPresence();  }
  public void WritePaymentItemSeven(int index, String value)  {     try {      ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).SetRequiredVersion(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentItemNine(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).GetFieldName();  }
  public String ReadPaymentItemTen(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).GetTransactionDate();  }
  public String ReadPaymentItemEleven(int index)  {  return ((AppliedToTransaction)this.payment.GetAppliedToTxns()[index]).GetTransactionType();  }
  public String ReadPaymentTextOne()  {  return payment.GetXElement();  }
  public void WritePaymentTextOne(String value)  {     try {      this.payment.BuildGetXml(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentTextTwo()  {  return payment.GetXText();  }
  public void WritePaymentTextTwo(String value)  {     try {      this.payment.NotifyStatusText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentTextThree()  {  return payment.ResetMessageSetId();  }
  public void WritePaymentTextThree(String value)  {     try {      this.payment.SendRequest(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentTextFour()  {  return payment.GetCreditCardAccountName();  }
  public void WritePaymentTextFour(String value)  {     try {      this.payment.SetCreditCardAccountName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The reader and writer reach different members: this returns a bool from GetCompanyFileName,
  /// while WritePaymentFlag calls SetIsToBePrinted, which the constructor set to false.
  /// </summary>
  public bool ReadPaymentFlag()  {  return payment.GetCompanyFileName();  }
  public void WritePaymentFlag(bool value)  {     try {      this.payment.SetIsToBePrinted(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentTextFive()  {  return payment.GetDllVersion();  }
  public void WritePaymentTextFive(String value)  {     try {      this.payment.SetMemo(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentTextSix()  {  return payment.GetSupportedVersions();  }
  public void WritePaymentTextSix(String value)  {     try {      this.payment.SetPayeeId(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// Each read calls EstablishSession again and returns its text; this wrapper keeps no copy.
  /// </summary>
  public String ReadPaymentTextSeven()  {  return payment.EstablishSession();  }
  public void WritePaymentTextSeven(String value)  {     try {      this.payment.SetPayeeName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// Returns the int that IsIncludeLinkedTxns gives on the transaction type. WritePaymentCount
  /// instead feeds SetPaymentMethod, which the constructor set to 0.
  /// </summary>
  public int GetPaymentCount()  {  return payment.IsIncludeLinkedTxns();  }
  public void WritePaymentCount(int value)  {     try {      this.payment.SetPaymentMethod(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// Goes through QbConnection, unlike WritePaymentPrimaryText, which calls SetConnectionString on
  /// the transaction uncast.
  /// </summary>
  public void WritePaymentTextEight(String value)  {     try {      ((QbConnection)this.payment).SetConnectionString(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentTextNine()  {  return payment.GetMessageSetId();  }
  public String ReadPaymentTextTen()  {  return payment.GetConnectionMode();  }
  public void ExecutePaymentOperationOne(String value)  {     try {      this.payment.ProcessXmlResponse(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecutePaymentOperationTwo(String value)  {     try {      this.payment.SetQbxmlVersion(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentTextEleven()  {  return payment.QueryDataExt();  }
  /// <summary>
  /// Each read calls CloseSession on the transaction type and returns its text.
  /// ExecutePaymentOperationFour calls the QbConnection declaration instead and returns nothing.
  /// </summary>
  public String ReadPaymentTextTwelve()  {  return payment.CloseSession();  }
  public void WritePaymentTextNine(String value)  {     try {      this.payment.SetRefNumber(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadPaymentTextThirteen()  {  return payment.GetTxnDate();  }
  public void WritePaymentTextTen(String value)  {     try {      this.payment.SetTxnDate(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecutePaymentOperationThree()  {     try {      payment.AddObject();    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecutePaymentOperationFour()  {     try {      ((QbConnection)payment).CloseSession();    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The only execute-style member here that returns a value, taken from Config on the transaction
  /// seen as Constants.
  /// </summary>
  public String ProcessPaymentText(String value)  {     try {      return ((Constants)this.payment).Config(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The result of QueryDataExt through QbXmlRequestBase is discarded; ReadPaymentTextEleven calls
  /// the uncast one to get text.
  /// </summary>
  public void ExecutePaymentOperationFive()  {     try {      ((QbXmlRequestBase)payment).QueryDataExt();    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecutePaymentOperationSix(String value)  {     try {      this.payment.SendGet(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecutePaymentOperationSeven()  {     try {      ((QbConnection)payment).EstablishSession();    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecutePaymentOperationEight(String name, String value)  {     try {      this.payment.SetCustomField(name, value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecutePaymentOperationNine()  {     try {      payment.ModifyObject();    } catch (QbException e) {      throw new InQBException(e);    }  }
  
  /// <summary>
  /// Virtual so a subclass can replace the forwarding. Like every Raise method here, it checks the
  /// sink for null first, so a wrapper built with the default constructor forwards nothing.
  /// </summary>
  public virtual void RaisePaymentItemUpdated(int code, String description) {
    if (events != null) {
      events.OnItemUpdated(code, description);
    }
  }
  /// <summary>
  /// A handler that writes into accept changes the caller's own array, which lets the caller read
  /// the answer after this returns.
  /// </summary>
  public virtual void RaisePaymentDataReceived(byte[] data, String subject, String issuer, String status, bool[] accept) {
    if (events != null) {
      events.OnDataReceived(data, subject, issuer, status, accept);
    }
  }
  public virtual void RaisePaymentMessageReceived(String message) {
    if (events != null) {
      events.OnMessageReceived(message);
    }
  }
  public virtual void RaisePaymentNoticeReceived(String message) {
    if (events != null) {
      events.OnNoticeReceived(message);
    }
  }
  public virtual void RaisePaymentFieldChanged(int code, String description) {
    if (events != null) {
      events.OnFieldChanged(code, description);
    }
  }
}
}
