/*
 * Wraps a single QbXml.Transactions.EstimateTransaction, created in the constructor, and exposes
 * its fields, line items, linked transactions, actions and event callbacks through one public
 * class. Every Set, Write and action method forwards to the inner object and turns a QbException
 * into an InQBException. The Get and Read methods forward without a try/catch, so their exceptions
 * reach the caller unchanged. Line items and linked transactions are addressed by a zero-based
 * index into lists that the inner object owns. Events raised back into this instance go to an
 * optional IEEstimateEvents handler. After Dispose the inner reference is null, and any later
 * member that uses it throws NullReferenceException.
 */
using System;

namespace nsoftware.InQB {
  public class EEstimate : QbXml.Transactions.EstimateRecord, QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, IDisposable {
    /// <summary>
    /// Chains to the handler constructor with null, so every On* event method below does nothing
    /// unless a subclass overrides it.
    /// </summary>
    public EEstimate() : this(null) {}

    /// <summary>
    /// Holds the inner transaction object that every member delegates to. It is created once in the
    /// constructor and cleared to null only by Dispose.
    /// </summary>
    private QbXml.Transactions.EstimateTransaction m_object = null;
    /// <summary>
    /// Receives forwarded events. It may be null, and each On* method checks for that before
    /// calling it.
    /// </summary>
    private IEEstimateEvents eventhandler = null;

    /// <summary>
    /// Builds the inner object first, then primes its fields with empty strings, true and 0. If any
    /// call throws QbException, the remaining priming steps are skipped and the exception is
    /// swallowed, so construction still succeeds. If the EstimateTransaction constructor itself
    /// throws, m_object stays null, and any later member that uses it throws
    /// NullReferenceException.
    /// </summary>
    public EEstimate(IEEstimateEvents eventhandler) : base() {
      this.eventhandler = eventhandler;
      try {
        // Passes this instance for both constructor arguments. The class implements IComponentHost
        // and IChargeSettings, so the inner object can call back into this wrapper.
        m_object = new QbXml.Transactions.EstimateTransaction(this,this);
        m_object.SetBillingAddress("");
        m_object.SetMessageSetId("");
        m_object.SetCustomerMessageName("");
        m_object.SetCustomerMessageId("");
        m_object.SetConnectionString("");
        m_object.SendRequest("");
        m_object.SetIsActive(true);
        m_object.SetMemo("");
        m_object.SetPoNumber("");
        ((QbXml.Transactions.QbConnection) m_object).SetConnectionString("");
        m_object.SetRequestMode(0);
        m_object.BuildGetXml("");
        m_object.SetSalesRepName("");
        m_object.SetSalesRepId("");
        m_object.SetTaxItemName("");
        m_object.SetTaxItemId("");
        m_object.SetTermsName("");
        m_object.SetTermsId("");
        m_object.NotifyStatusText("");
      } catch (QbXml.Transactions.QbException) {}
    }
  


    // Cleanup

    public void Dispose() {
      // The null check makes Dispose safe to call more than once. The first call disposes the
      // inner object and clears the field, and any later call does nothing.
      if (m_object != null) {
        m_object.Dispose();
        m_object = null;
      }
    }


    // Properties

    public string GetTotalAmount() {
      // Like every getter here, this has no try/catch, so a QbException from the inner call
      // reaches the caller as it is, not wrapped.
      string ret = m_object.GetTotalAmount();
      return ret;
    }

    public string GetBillingAddress() {
      // The returned text comes from the inner object's ResetMessageSetId call. The setter paired
      // with billing address in this class is WriteIc.
      return m_object.ResetMessageSetId();
    }

    /// <summary>
    /// This is the pattern every setter follows: only QbException is caught, and it is rethrown as
    /// InQBException with the original as its argument. Any other exception type passes through
    /// untouched.
    /// </summary>
    public void WriteIc(string cRef) {
      try {
        m_object.SetBillingAddress(cRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetCustomerId() {
      return m_object.GetXPathText();
    }

    public string GetMessageId() {
      return m_object.GetCustomerMessageId();
    }

    /// <summary>
    /// Forwards to SetCustomerMessageName. GetMessageId reads GetCustomerMessageId, so callers
    /// pairing these two go through different inner members.
    /// </summary>
    public void SetMessageId(string chRef) {
      try {
        m_object.SetCustomerMessageName(chRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetMessage() {
      return m_object.GetCustomerMessageName();
    }

    /// <summary>
    /// Forwards to SetCustomerMessageId, which is the inner member GetMessageId reads.
    /// </summary>
    public void SetMessage(string cRef) {
      try {
        m_object.SetCustomerMessageId(cRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetCustomerName() {
      return m_object.QueryDataExt();
    }

    /// <summary>
    /// Writes through the uncast SetConnectionString. WriteYIa reaches the QbConnection version of
    /// the same name.
    /// </summary>
    public void WriteIa(string tStamp) {
      try {
        m_object.SetConnectionString(tStamp);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetDueDate() {
      return m_object.GetXText();
    }

    public void SetDueDate(string temRef) {
      try {
        m_object.SendRequest(temRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public bool GetIsActive() {
      return m_object.IsActive();
    }

    /// <summary>
    /// The constructor sets this to true, so a new instance reports active unless that step failed
    /// or a caller changes it.
    /// </summary>
    public void SetIsActive(bool isActive) {
      try {
        m_object.SetIsActive(isActive);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }


    // Subitem interface
  
    public void RemoveItemAt(int idx) {
      // The index goes straight to the inner list with no check or try/catch. An index outside 0
      // to ItemCount()-1 fails with whatever the list throws, unwrapped.
      this.m_object.GetLineItems().RemoveAt(idx);
    }
  
    public void ClearItems() {
      this.m_object.GetLineItems().Clear();
    }
  
    /// <summary>
    /// Appends a fresh MarkupGroupLine with that type's default state. This is the only place this
    /// class adds line items, and every item accessor below casts entries to MarkupGroupLine.
    /// </summary>
    public void AddItem() {
      this.m_object.GetLineItems().Add(new QbXml.Transactions.MarkupGroupLine());
    }
  
    /// <summary>
    /// The valid idx range for every item accessor is 0 to this count minus 1. With zero items,
    /// every indexed Read or Write call fails.
    /// </summary>
    public int ItemCount() {
      return m_object.GetLineItems().Count;
    }
  
    /// <summary>
    /// Each item accessor casts the entry to MarkupGroupLine, and some then cast it further to
    /// AddModField, OptionalField, StandardLineItem or ItemLineItem. A failed cast throws
    /// InvalidCastException, which the Write methods do not catch because they only catch
    /// QbException.
    /// </summary>
    public string ReadItemWp(int idx) {
      // Going through AddModField selects that type's OwnerLacksValue. ReadItemWpAlt,
      // ReadItemNodeWpAlt and ReadItemDWp make the same call on MarkupGroupLine, StandardLineItem
      // and ItemLineItem. If a derived type hides the member, these four can return different
      // results for the same item.
      string ret = ((QbXml.Transactions.AddModField) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).OwnerLacksValue();
      return ret;
    }
    public void WriteItemIv(int idx, string gexLinkTxnID) {
      try {
        ((QbXml.Transactions.AddModField) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).SetValueText(gexLinkTxnID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemFlagWi(int idx) {
      string ret = ((QbXml.Transactions.OptionalField) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).GetOwner();
      return ret;
    }
    public void WriteItemFlagIt(int idx, string gexOverrideItemAccountRef) {
      try {
        ((QbXml.Transactions.OptionalField) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).GetFieldValue(gexOverrideItemAccountRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemNodeWi(int idx) {
      // Same GetOwner call as ReadItemFlagWi and ReadItemWi, but bound through StandardLineItem.
      // The cast decides which declaration runs.
      string ret = ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).GetOwner();
      return ret;
    }
    public void WriteItemNodeIt(int idx, string gexClassRef) {
      try {
        ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).GetFieldValue(gexClassRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemNodeWw(int idx) {
      return ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).OwnerHasId();
    }
    public void WriteItemNodeIa(int idx, string gexCustomerRef) {
      try {
        ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).SetTypeName(gexCustomerRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemNodeWr(int idx) {
      return ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).OwnerHasName();
    }
    public void WriteItemNodeIo(int idx, string gexDescription) {
      try {
        ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).SetModTag(gexDescription);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemNodeWf(int idx) {
      return ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).OwnerHasKey();
    }
    public void WriteItemNodeIs(int idx, string gexDate) {
      try {
        ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).SetEntityTypeName(gexDate);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemNodeWpAlt(int idx) {
      return ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).OwnerLacksValue();
    }
    public void WriteItemNodeIvAlt(int idx, string gexLinkTxnID) {
      // Same SetValueText call as WriteItemIv, but bound through StandardLineItem instead of
      // AddModField.
      try {
        ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).SetValueText(gexLinkTxnID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemWi(int idx) {
      // This uses no second cast, so the member is resolved on MarkupGroupLine itself.
      return ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).GetOwner();
    }
    public void WriteItemIp(int idx, string gexItemServiceDeliveredDate) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetRate(gexItemServiceDeliveredDate);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemWw(int idx) {
      return ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).OwnerHasId();
    }
    public void WriteItemIu(int idx, string gexCustomerTypeRef) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetRatePercent(gexCustomerTypeRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemNodeWu(int idx) {
      return ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).GetOrdinal();
    }
    public void WriteItemNodeIJ(int idx, string gexLineType) {
      try {
        ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).SetOtherText(gexLineType);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemNodeWh(int idx) {
      return ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).MarkModified();
    }
    public void WriteItemNodeIC(int idx, string gexTxnID) {
      try {
        ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).SetClassName(gexTxnID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemNodeWm(int idx) {
      return ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).IsModified();
    }
    public void WriteItemIb(int idx, string gexCurrencyRef) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetRequiredVersion(gexCurrencyRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemWr(int idx) {
      return ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).OwnerHasName();
    }
    public void WriteItemIt(int idx, string gexTaxRateRef) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).GetFieldValue(gexTaxRateRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemNodeWt(int idx) {
      return ((QbXml.Transactions.StandardLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).MarkForced();
    }
    public void WriteItemID(int idx, string gexItemAccountRef) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetExtraTag(gexItemAccountRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemWA(int idx) {
      return ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).IsForced();
    }
    public void WriteItemIy(int idx, string gexLOBRef) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetTagPath(gexLOBRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemWO(int idx) {
      return ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).GetPresence();
    }
    public void WriteItemIq(int idx, string gexCustomerMsgRef) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetOverrideAccountRef(gexCustomerMsgRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemWs(int idx) {
      return ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).GetFieldName();
    }
    public void WriteItemIgAlt(int idx, string gexLocationRef) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetOverrideAccountName(gexLocationRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemDWf(int idx) {
      // ItemLineItem is the fifth type the entries are cast to here. If the stored object is not
      // an ItemLineItem, this throws InvalidCastException.
      string ret = ((QbXml.Transactions.ItemLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).OwnerHasKey();
      return ret;
    }
    public void WriteItemDIa(int idx, string gexQuantity) {
      try {
        ((QbXml.Transactions.ItemLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).SetTypeName(gexQuantity);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemDWp(int idx) {
      return ((QbXml.Transactions.ItemLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).OwnerLacksValue();
    }
    public void WriteItemDIo(int idx, string gexRate) {
      try {
        ((QbXml.Transactions.ItemLineItem) ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx])).SetModTag(gexRate);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemWv(int idx) {
      // ReadItemWv and WriteItemIL both use the ItemGroupName member pair, while ReadItemWJ and
      // WriteItemIx use the ItemGroupRef pair.
      return ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).GetItemGroupName();
    }
    public void WriteItemIx(int idx, string gexClassRef) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetItemGroupRef(gexClassRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemWJ(int idx) {
      return ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).GetItemGroupRef();
    }
    public void WriteItemIL(int idx, string gexSalesTaxCodeRef) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetItemGroupName(gexSalesTaxCodeRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemWfAlt(int idx) {
      return ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).OwnerHasKey();
    }
    public void WriteItemIaAlt(int idx, string gexQuantity) {
      // Same SetTypeName call as WriteItemNodeIa and WriteItemDIa, resolved on MarkupGroupLine
      // with no extra cast.
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetTypeName(gexQuantity);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ReadItemWpAlt(int idx) {
      return ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).OwnerLacksValue();
    }
    public void WriteItemIoAlt(int idx, string gexRate) {
      try {
        ((QbXml.Transactions.MarkupGroupLine) m_object.GetLineItems()[idx]).SetModTag(gexRate);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    /// <summary>
    /// This class only reads the linked-transaction list and never adds or removes entries. The
    /// valid idx range for the ReadEntry members is 0 to this count minus 1.
    /// </summary>
    public int EntryCount() {
      int ret = m_object.GetLinkedTxnList().Count;
      return ret;
    }
  
    public string ReadEntryWt(int idx) {
      // Each entry is cast to LinkedTransaction. An entry of any other type throws
      // InvalidCastException.
      string ret = ((QbXml.Transactions.LinkedTransaction) m_object.GetLinkedTxnList()[idx]).MarkForced();
      return ret;
    }
  
    /// <summary>
    /// Like every ReadEntry member, this has no try/catch, so index errors, cast errors and
    /// QbException all reach the caller unwrapped.
    /// </summary>
    public string ReadEntryWu(int idx) {
      return ((QbXml.Transactions.LinkedTransaction) m_object.GetLinkedTxnList()[idx]).GetOrdinal();
    }
  
    public string ReadEntryWm(int idx) {
      return ((QbXml.Transactions.LinkedTransaction) m_object.GetLinkedTxnList()[idx]).IsModified();
    }
  
    public string ReadEntryWh(int idx) {
      return ((QbXml.Transactions.LinkedTransaction) m_object.GetLinkedTxnList()[idx]).MarkModified();
    }
  
    public string ReadEntryWf(int idx) {
      return ((QbXml.Transactions.LinkedTransaction) m_object.GetLinkedTxnList()[idx]).OwnerHasKey();
    }
  
    public string ReadEntryWp(int idx) {
      return ((QbXml.Transactions.LinkedTransaction) m_object.GetLinkedTxnList()[idx]).OwnerLacksValue();
    }

    public string GetMemo() {
      // The memo text is read from the inner CloseSession call. SetMemo writes through SetMemo.
      return m_object.CloseSession();
    }

    public void SetMemo(string cMemo) {
      try {
        m_object.SetMemo(cMemo);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetPONumber() {
      return m_object.GetPoNumber();
    }

    public void SetPONumber(string expirationDate) {
      try {
        m_object.SetPoNumber(expirationDate);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    /// <summary>
    /// The cast binds to QbConnection's SetConnectionString, matching the cast call in the
    /// constructor, as opposed to the uncast call WriteIa uses.
    /// </summary>
    public void WriteYIa(string aging) {
      try {
        ((QbXml.Transactions.QbConnection) m_object).SetConnectionString(aging);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetRequestXml() {
      return m_object.GetMessageSetId();
    }

    public string ReadWN() {
      return m_object.GetConnectionMode();
    }

    public void WriteNz(string department) {
      try {
        // Hands the caller's string to ProcessXmlResponse, and a QbException it raises comes back
        // as InQBException.
        m_object.ProcessXmlResponse(department);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string ReadYWk() {
      // The cast makes the call resolve on QbConnection. WriteNb writes through the uncast
      // SetQbxmlVersion.
      string ret = ((QbXml.Transactions.QbConnection) m_object).GetQbxmlVersion();
      return ret;
    }

    public void WriteNb(string emailAddress) {
      try {
        m_object.SetQbxmlVersion(emailAddress);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetId() {
      return m_object.IsIncludeLinkedTxns();
    }

    public string GetReferenceNumber() {
      return m_object.GetXChildCount();
    }

    public void SetReferenceNumber(string fOB) {
      try {
        // BuildGetXml is also called with an empty string during construction, so before any
        // caller sets it this has been primed once.
        m_object.BuildGetXml(fOB);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetSalesRepId() {
      return m_object.GetSalesRepId();
    }

    /// <summary>
    /// Writes through SetSalesRepName, while GetSalesRepId reads GetSalesRepId. SetSalesRep uses
    /// the other half of that pair.
    /// </summary>
    public void SetSalesRepId(string isPending) {
      try {
        m_object.SetSalesRepName(isPending);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetSalesRep() {
      return m_object.GetSalesRepName();
    }

    public void SetSalesRep(string accepted) {
      try {
        m_object.SetSalesRepId(accepted);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetTax() {
      return m_object.EstablishSession();
    }

    public string GetSubtotal() {
      return m_object.GetCompanyFileName();
    }

    public string GetTaxAgencyId() {
      return m_object.GetSupportedVersions();
    }

    /// <summary>
    /// SetTaxAgencyId and SetTaxAgency forward to SetTaxItemName and SetTaxItemId. Their getters
    /// read GetSupportedVersions and GetDllVersion.
    /// </summary>
    public void SetTaxAgencyId(string poNumber) {
      try {
        m_object.SetTaxItemName(poNumber);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetTaxAgency() {
      return m_object.GetDllVersion();
    }

    public void SetTaxAgency(string termsRef) {
      try {
        m_object.SetTaxItemId(termsRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetTermsId() {
      return m_object.GetTermsId();
    }

    /// <summary>
    /// SetTermsId writes SetTermsName and SetTerms writes SetTermsId, while the getters read
    /// GetTermsId and GetTermsName.
    /// </summary>
    public void SetTermsId(string custom2) {
      try {
        m_object.SetTermsName(custom2);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetTerms() {
      return m_object.GetTermsName();
    }

    public void SetTerms(string custom4) {
      try {
        m_object.SetTermsId(custom4);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public string GetDate() {
      return m_object.GetXElement();
    }

    public void SetDate(string salesRepRef) {
      try {
        // NotifyStatusText is also called with an empty string in the constructor, so a new
        // instance has already passed through this call once.
        m_object.NotifyStatusText(salesRepRef);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

  
    // Actions
  
    public void Reset() {
      // Each action uses the same QbException-to-InQBException translation as the setters. Reset
      // delegates to AddObject, and Apply below delegates to ModifyObject.
      try {
        m_object.AddObject();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public void ResetYWb() {
      try {
        ((QbXml.Transactions.QbConnection) m_object).CloseSession();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public string ProcessIR(string cUrl) {
      try {
        // This is the only action that returns a value. It views the inner object as Constants and
        // hands back Config's result for the given string.
        return ((QbXml.Transactions.Constants) m_object).Config(cUrl);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public void ResetYyWp() {
      // Runs QueryDataExt through the QbXmlRequestBase view and discards its result.
      // GetCustomerName calls the same-named member without the cast.
      try {
        ((QbXml.Transactions.QbXmlRequestBase) m_object).QueryDataExt();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public void WriteIK(string cTxnID) {
      try {
        // Sends the given id through SendGet. A QbException it raises, for example a failed
        // request, comes back as InQBException.
        m_object.SendGet(cTxnID);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }

    public void ResetYWc() {
      // ResetYWb and ResetYWc call CloseSession and EstablishSession through the QbConnection
      // view. GetMemo and GetTax call the same names on EstimateTransaction directly.
      try {
        ((QbXml.Transactions.QbConnection) m_object).EstablishSession();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public void SetCustomField(string cDid, string cData) {
      try {
        // Both strings are forwarded unchanged. Any check on the id or data is left to the inner
        // SetCustomField.
        m_object.SetCustomField(cDid, cData);
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  
    public void Apply() {
      try {
        m_object.ModifyObject();
      } catch (QbXml.Transactions.QbException ex) {
        throw new InQBException(ex);
      }
    }
  

    // Events

    public virtual void OnItemChanged(int statusCode, string description) {
      // Every On* method is virtual and forwards only when a handler was supplied. This one maps
      // to Error, while OnItemNotified maps to Warning with the same code and description.
      if (eventhandler != null)
        eventhandler.Error(statusCode, description);
    }
    
    /// <summary>
    /// The handled array is passed by reference, so a value the handler stores in it, for example
    /// handled[0] = true, is visible to the code that raised the event.
    /// </summary>
    public virtual void OnDataReceived(byte[] hdr, string status, string cType, string msg, bool[] handled) {
      if (eventhandler != null)
        eventhandler.SSLServerAuthentication(hdr, status, cType, msg, handled);
    }
    
    /// <summary>
    /// OnStatusA goes to the handler's SSLStatus and OnStatusB to its Status, and both pass the
    /// same single string.
    /// </summary>
    public virtual void OnStatusA(string url) {
      if (eventhandler != null)
        eventhandler.SSLStatus(url);
    }
    
    public virtual void OnStatusB(string url) {
      if (eventhandler != null)
        eventhandler.Status(url);
    }
    
    public virtual void OnItemNotified(int statusCode, string description) {
      if (eventhandler != null)
        eventhandler.Warning(statusCode, description);
    }
  }

}
