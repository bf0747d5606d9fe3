/*
 * Wraps a single CreditMemo object and exposes its header fields, line items, linked transactions,
 * session calls and request calls as flat methods. The constructor creates that CreditMemo with
 * the wrapper passed in for both arguments, then pushes a fixed sequence of default values. After
 * that, every member reads or writes the same shared instance until Dispose releases it. Setters
 * and action methods convert a QbException into an InQBException, while the plain getters let
 * exceptions pass through unchanged. The On... methods at the end relay callbacks to an optional
 * events handler.
 */
using QbXml.Transactions;
using System;

namespace nsoftware.InQB {
  /// <summary>
  /// The constructor hands this instance to CreditMemo as both arguments, so the object must remain
  /// a valid IComponentHost and IChargeSettings for as long as the CreditMemo lives.
  /// </summary>
  public class ECreditMemo: CreditMemoComponentBase, IComponentHost, IChargeSettings, IDisposable {
    /// <summary>
    /// Chains to the handler constructor with null, so every On... callback on an instance built
    /// this way does nothing.
    /// </summary>
    public ECreditMemo(): this(null) {
    }

    /// <summary>
    /// This is the one backing object behind every member below, and none of them checks it for
    /// null. A call made after Dispose therefore fails with NullReferenceException.
    /// </summary>
    CreditMemo creditMemo = null;
    /// <summary>
    /// The receiver for relayed callbacks may be null, and each On... method checks for that before
    /// forwarding.
    /// </summary>
    IECreditMemoEvents events = null;

    /// <summary>
    /// The handler may be null and is stored before the CreditMemo is created. This ordering means
    /// any callback raised during the default sequence already sees the handler.
    /// </summary>
    public ECreditMemo(IECreditMemoEvents handler) {
      events = handler;
      // All defaults run inside one try block. The first QbException skips every remaining step
      // and is swallowed, so the caller still gets a wrapper holding whatever defaults were
      // applied before the failure.
      try {
        // If this constructor throws a QbException, the catch leaves creditMemo null, and every
        // later member call fails with NullReferenceException rather than InQBException.
        creditMemo = new CreditMemo(this, this);
        // The defaults are empty strings, false flags and request mode 0. Order matters only
        // because a failure at one step prevents all later steps from running.
        creditMemo.SetMessageSetId("");
        creditMemo.SetConnectionString("");
        creditMemo.SetBillAddress("");
        ((TransactionBase)creditMemo).SetMessageSetId("");
        creditMemo.SetCustomerMessageFullName("");
        creditMemo.SetCustomerMessageListId("");
        ((TransactionBase)creditMemo).SetConnectionString("");
        creditMemo.SetDueDate("");
        creditMemo.SetIncludeLinkedTxns(false);
        creditMemo.SetIsPending(false);
        creditMemo.SetIsToBePrinted(false);
        creditMemo.SetMemo("");
        // BuildGetXml, SendRequest and NotifyStatusText are also called with empty arguments as
        // part of this default sequence. A QbException from any of them ends the sequence in the
        // same way.
        creditMemo.BuildGetXml("");
        ((QbConnection)creditMemo).SetConnectionString("");
        // Request mode starts at 0. It is the only integer default in the sequence, and no member
        // of this wrapper changes it afterwards.
        creditMemo.SetRequestMode(0);
        ((TransactionBase)creditMemo).BuildGetXml("");
        creditMemo.SetSalesRepFullName("");
        creditMemo.SetSalesRepListId("");
        ((TransactionBase)creditMemo).SendRequest("");
        creditMemo.SetShipMethodFullName("");
        creditMemo.SetShipMethodListId("");
        creditMemo.SetShipAddress("");
        creditMemo.SetTaxItemFullName("");
        creditMemo.SetTaxItemListId("");
        creditMemo.NotifyStatusText("");
        creditMemo.SendRequest("");
        ((TransactionBase)creditMemo).NotifyStatusText("");
      } catch (QbException) {}
    }

    /// <summary>
    /// Setting the field to null after disposing makes a second Dispose call a harmless no-op.
    /// After that point, no other member may be used.
    /// </summary>
    public void Dispose() {
      if (creditMemo != null) {
        creditMemo.Dispose();
        creditMemo = null;
      }
    }

    /// <summary>
    /// Returns the string produced by the CreditMemo's QueryDataExt. The void QueryDataExt further
    /// down is a separate call that wraps errors, whereas a QbException here propagates unchanged.
    /// </summary>
    public string GetQueryDataExt() {
      return creditMemo.QueryDataExt();
    }

    /// <summary>
    /// Forwards the value unchanged and rethrows any QbException as an InQBException that wraps it.
    /// Every Set, Build, Send, session and object method below follows the same pattern, so callers
    /// of those members only need to catch InQBException.
    /// </summary>
    public void SetMessageSetId(string value) {
      try {
        creditMemo.SetMessageSetId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Returns the string form from CreditMemo's IsIncludeLinkedTxns. IsIncludeLinkedTxns below
    /// casts to TransactionQuery to obtain the bool form.
    /// </summary>
    public string GetIncludeLinkedTxnsText() {
      return creditMemo.IsIncludeLinkedTxns();
    }

    public void SetConnectionString(string value) {
      try {
        creditMemo.SetConnectionString(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSupportedVersions() {
      return creditMemo.GetSupportedVersions();
    }

    public void SetBillAddress(string value) {
      try {
        creditMemo.SetBillAddress(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Reads the XPath text through the TransactionBase view. GetXPathText further down reads it
    /// through CreditMemo's own member.
    /// </summary>
    public string GetBaseXPathText() {
      return ((TransactionBase)creditMemo).GetXPathText();
    }

    /// <summary>
    /// Writes to the same object as SetMessageSetId, but reaches it through the TransactionBase
    /// member.
    /// </summary>
    public void SetBaseMessageSetId(string value) {
      try {
        ((TransactionBase)creditMemo).SetMessageSetId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCustomerMessageListId() {
      return creditMemo.GetCustomerMessageListId();
    }

    public void SetCustomerMessageFullName(string value) {
      try {
        creditMemo.SetCustomerMessageFullName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCustomerMessageFullName() {
      return creditMemo.GetCustomerMessageFullName();
    }

    public void SetCustomerMessageListId(string value) {
      try {
        creditMemo.SetCustomerMessageListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Same pattern as GetQueryDataExt, but routed through the TransactionBase member of the same
    /// object.
    /// </summary>
    public string GetBaseQueryDataExt() {
      return ((TransactionBase)creditMemo).QueryDataExt();
    }

    /// <summary>
    /// This is one of three connection-string setters. SetConnectionString uses CreditMemo's
    /// member, this one uses TransactionBase, and SetSessionConnectionString uses QbConnection.
    /// </summary>
    public void SetBaseConnectionString(string value) {
      try {
        ((TransactionBase)creditMemo).SetConnectionString(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetCompanyFileName() {
      return creditMemo.GetCompanyFileName();
    }

    public void SetDueDate(string value) {
      try {
        creditMemo.SetDueDate(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// The cast to TransactionQuery throws InvalidCastException if the object is not one. That
    /// exception is not converted to InQBException.
    /// </summary>
    public bool IsIncludeLinkedTxns() {
      return ((TransactionQuery)creditMemo).IsIncludeLinkedTxns();
    }

    /// <summary>
    /// The bool setter goes straight to CreditMemo. The two readers differ in their view of the
    /// object: IsIncludeLinkedTxns goes through TransactionQuery and returns a bool, while
    /// GetIncludeLinkedTxnsText returns a string.
    /// </summary>
    public void SetIncludeLinkedTxns(bool value) {
      try {
        creditMemo.SetIncludeLinkedTxns(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public bool GetXTextFlag() {
      return creditMemo.GetXText();
    }

    public void SetIsPending(bool value) {
      try {
        creditMemo.SetIsPending(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public bool GetIsToBePrinted() {
      return creditMemo.GetIsToBePrinted();
    }

    public void SetIsToBePrinted(bool value) {
      try {
        creditMemo.SetIsToBePrinted(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// GetLineItems is called afresh on every line method, so each method acts on whatever list
    /// CreditMemo currently returns. The index must lie between 0 and the count minus 1, and
    /// RemoveAt, Clear and Add are not wrapped for QbException.
    /// </summary>
    public void RemoveLineItem(int index) {
      creditMemo.GetLineItems().RemoveAt(index);
    }

    public void ClearLineItems() {
      creditMemo.GetLineItems().Clear();
    }

    /// <summary>
    /// Appends one blank CreditMemoLine. For example, after ClearLineItems followed by two
    /// AddLineItem calls, GetLineItemCount returns 2 and the second line is addressed as index 1.
    /// </summary>
    public void AddLineItem() {
      creditMemo.GetLineItems().Add(new CreditMemoLine());
    }

    public int GetLineItemCount() {
      return creditMemo.GetLineItems().Count;
    }

    /// <summary>
    /// Each line accessor casts the indexed entry to the view it needs: AddModField, OptionalField,
    /// StandardLineItem or CreditMemoLine. An entry that is not of that type throws
    /// InvalidCastException, which the surrounding try blocks do not convert.
    /// </summary>
    public string GetLineFieldOwnerLacksValue(int index) {
      return ((AddModField)creditMemo.GetLineItems()[index]).OwnerLacksValue();
    }

    public void SetLineFieldValueText(int index, string value) {
      try {
        ((AddModField)creditMemo.GetLineItems()[index]).SetValueText(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineOptionalOwner(int index) {
      return ((OptionalField)creditMemo.GetLineItems()[index]).GetOwner();
    }

    /// <summary>
    /// Passes the value to GetFieldValue on the OptionalField view, and whatever that call returns
    /// is not kept.
    /// </summary>
    public void SetLineOptionalFieldValue(int index, string value) {
      try {
        ((OptionalField)creditMemo.GetLineItems()[index]).GetFieldValue(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// The StandardLineItem accessors that follow use the same cast for owner, ID, name, key, tag,
    /// ordinal and modified or forced state. Entries created by AddLineItem must therefore also be
    /// StandardLineItem for these methods to work on them.
    /// </summary>
    public string GetLineStandardOwner(int index) {
      return ((StandardLineItem)creditMemo.GetLineItems()[index]).GetOwner();
    }

    /// <summary>
    /// As with the OptionalField setter, the value goes to GetFieldValue and the call's result is
    /// discarded.
    /// </summary>
    public void SetLineStandardFieldValue(int index, string value) {
      try {
        ((StandardLineItem)creditMemo.GetLineItems()[index]).GetFieldValue(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineStandardOwnerHasId(int index) {
      return ((StandardLineItem)creditMemo.GetLineItems()[index]).OwnerHasId();
    }

    public string GetLineStandardOwnerHasName(int index) {
      return ((StandardLineItem)creditMemo.GetLineItems()[index]).OwnerHasName();
    }

    public void SetLineStandardModTag(int index, string value) {
      try {
        ((StandardLineItem)creditMemo.GetLineItems()[index]).SetModTag(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineStandardOwnerHasKey(int index) {
      return ((StandardLineItem)creditMemo.GetLineItems()[index]).OwnerHasKey();
    }

    public void SetLineStandardEntityTypeName(int index, string value) {
      try {
        ((StandardLineItem)creditMemo.GetLineItems()[index]).SetEntityTypeName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineStandardOwnerLacksValue(int index) {
      return ((StandardLineItem)creditMemo.GetLineItems()[index]).OwnerLacksValue();
    }

    public void SetLineStandardValueText(int index, string value) {
      try {
        ((StandardLineItem)creditMemo.GetLineItems()[index]).SetValueText(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// From here the cast is to CreditMemoLine, which matches the type that AddLineItem inserts.
    /// Entries placed in the list by other means must also be that type.
    /// </summary>
    public string GetLineOwner(int index) {
      return ((CreditMemoLine)creditMemo.GetLineItems()[index]).GetOwner();
    }

    /// <summary>
    /// Rate and RatePercent are set through separate calls with the text passed unchanged. No check
    /// here ties one to the other.
    /// </summary>
    public void SetLineRate(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetRate(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineOwnerHasId(int index) {
      return ((CreditMemoLine)creditMemo.GetLineItems()[index]).OwnerHasId();
    }

    public void SetLineRatePercent(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetRatePercent(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// The price level can be set by name or by reference through two independent setters. The
    /// wrapper passes each one straight to the line without relating the two.
    /// </summary>
    public void SetLinePriceLevelName(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetPriceLevelName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public void SetLinePriceLevelRef(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetPriceLevelRef(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineOrdinal(int index) {
      return ((StandardLineItem)creditMemo.GetLineItems()[index]).GetOrdinal();
    }

    public void SetLineOtherText(int index, string value) {
      try {
        ((StandardLineItem)creditMemo.GetLineItems()[index]).SetOtherText(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineMarkModified(int index) {
      return ((StandardLineItem)creditMemo.GetLineItems()[index]).MarkModified();
    }

    public void SetLineClassName(int index, string value) {
      try {
        ((StandardLineItem)creditMemo.GetLineItems()[index]).SetClassName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineIsModified(int index) {
      return ((StandardLineItem)creditMemo.GetLineItems()[index]).IsModified();
    }

    /// <summary>
    /// Stores the required version text on that one line. It does not touch the transaction-level
    /// value set by SetQbxmlVersion.
    /// </summary>
    public void SetLineRequiredVersion(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetRequiredVersion(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineOwnerHasName(int index) {
      return ((CreditMemoLine)creditMemo.GetLineItems()[index]).OwnerHasName();
    }

    public void SetLineFieldValue(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).GetFieldValue(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineMarkForced(int index) {
      return ((StandardLineItem)creditMemo.GetLineItems()[index]).MarkForced();
    }

    public void SetLineExtraTag(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetExtraTag(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineIsForced(int index) {
      return ((CreditMemoLine)creditMemo.GetLineItems()[index]).IsForced();
    }

    public void SetLineTagPath(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetTagPath(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLinePresence(int index) {
      return ((CreditMemoLine)creditMemo.GetLineItems()[index]).GetPresence();
    }

    /// <summary>
    /// The override account can be set by reference or by name, each through its own CreditMemoLine
    /// setter.
    /// </summary>
    public void SetLineOverrideAccountRef(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetOverrideAccountRef(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineFieldName(int index) {
      return ((CreditMemoLine)creditMemo.GetLineItems()[index]).GetFieldName();
    }

    public void SetLineOverrideAccountName(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetOverrideAccountName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineOwnerHasKey(int index) {
      return ((CreditMemoLine)creditMemo.GetLineItems()[index]).OwnerHasKey();
    }

    public void SetLineTypeName(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetTypeName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineOwnerLacksValue(int index) {
      return ((CreditMemoLine)creditMemo.GetLineItems()[index]).OwnerLacksValue();
    }

    public void SetLineModTag(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetModTag(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineItemGroupName(int index) {
      return ((CreditMemoLine)creditMemo.GetLineItems()[index]).GetItemGroupName();
    }

    /// <summary>
    /// Sets the item group reference, which GetLineItemGroupRef below reads back from the same
    /// CreditMemoLine.
    /// </summary>
    public void SetLineItemGroupRef(int index, string value) {
      try {
        ((CreditMemoLine)creditMemo.GetLineItems()[index]).SetItemGroupRef(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetLineItemGroupRef(int index) {
      return ((CreditMemoLine)creditMemo.GetLineItems()[index]).GetItemGroupRef();
    }

    /// <summary>
    /// Linked transactions can only be read here; this wrapper has no method to add or remove them.
    /// Each index must be between 0 and count minus 1, and every item must be a LinkedTransaction.
    /// </summary>
    public int GetLinkedTxnCount() {
      return creditMemo.GetLinkedTxns().Count;
    }

    /// <summary>
    /// These readers return the LinkedTransaction strings unchanged and do not convert QbException.
    /// </summary>
    public string GetLinkedTxnMarkForced(int index) {
      return ((LinkedTransaction)creditMemo.GetLinkedTxns()[index]).MarkForced();
    }

    public string GetLinkedTxnOrdinal(int index) {
      return ((LinkedTransaction)creditMemo.GetLinkedTxns()[index]).GetOrdinal();
    }

    public string GetLinkedTxnIsModified(int index) {
      return ((LinkedTransaction)creditMemo.GetLinkedTxns()[index]).IsModified();
    }

    public string GetLinkedTxnMarkModified(int index) {
      return ((LinkedTransaction)creditMemo.GetLinkedTxns()[index]).MarkModified();
    }

    public string GetLinkedTxnOwnerHasKey(int index) {
      return ((LinkedTransaction)creditMemo.GetLinkedTxns()[index]).OwnerHasKey();
    }

    public string GetLinkedTxnOwnerLacksValue(int index) {
      return ((LinkedTransaction)creditMemo.GetLinkedTxns()[index]).OwnerLacksValue();
    }

    public string GetMemo() {
      return creditMemo.GetMemo();
    }

    public void SetMemo(string value) {
      try {
        creditMemo.SetMemo(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Reads through CreditMemo's own member, whereas GetBaseXPathText goes through
    /// TransactionBase.
    /// </summary>
    public string GetXPathText() {
      return creditMemo.GetXPathText();
    }

    public void BuildGetXml(string value) {
      try {
        creditMemo.BuildGetXml(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Sets the connection string through the QbConnection view. This is the path also used in the
    /// constructor's defaults.
    /// </summary>
    public void SetSessionConnectionString(string value) {
      try {
        ((QbConnection)creditMemo).SetConnectionString(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetMessageSetId() {
      return creditMemo.GetMessageSetId();
    }

    public string GetConnectionMode() {
      return creditMemo.GetConnectionMode();
    }

    public void ProcessXmlResponse(string value) {
      try {
        creditMemo.ProcessXmlResponse(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// The getter reads through QbConnection, while SetQbxmlVersion below writes through
    /// CreditMemo's own member.
    /// </summary>
    public string GetQbxmlVersion() {
      return ((QbConnection)creditMemo).GetQbxmlVersion();
    }

    public void SetQbxmlVersion(string value) {
      try {
        creditMemo.SetQbxmlVersion(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// This is the TransactionBase counterpart of GetIncludeLinkedTxnsText and also returns a
    /// string.
    /// </summary>
    public string GetBaseIncludeLinkedTxnsText() {
      return ((TransactionBase)creditMemo).IsIncludeLinkedTxns();
    }

    public string GetBaseXChildCount() {
      return ((TransactionBase)creditMemo).GetXChildCount();
    }

    /// <summary>
    /// Builds the get request through the TransactionBase member. BuildGetXml above uses
    /// CreditMemo's own member.
    /// </summary>
    public void BuildBaseGetXml(string value) {
      try {
        ((TransactionBase)creditMemo).BuildGetXml(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesRepListId() {
      return creditMemo.GetSalesRepListId();
    }

    public void SetSalesRepFullName(string value) {
      try {
        creditMemo.SetSalesRepFullName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesRepFullName() {
      return creditMemo.GetSalesRepFullName();
    }

    public void SetSalesRepListId(string value) {
      try {
        creditMemo.SetSalesRepListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetSalesTaxTotal() {
      return creditMemo.GetSalesTaxTotal();
    }

    public string GetBaseXText() {
      return ((TransactionBase)creditMemo).GetXText();
    }

    /// <summary>
    /// Sends through the TransactionBase member. SendRequest further down sends through
    /// CreditMemo's own member, and both wrap errors.
    /// </summary>
    public void SendBaseRequest(string value) {
      try {
        ((TransactionBase)creditMemo).SendRequest(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetShipMethodListId() {
      return creditMemo.GetShipMethodListId();
    }

    public void SetShipMethodFullName(string value) {
      try {
        creditMemo.SetShipMethodFullName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Returns the string from ResetMessageSetId directly, with no error conversion.
    /// </summary>
    public string ResetMessageSetId() {
      return creditMemo.ResetMessageSetId();
    }

    public void SetShipMethodListId(string value) {
      try {
        creditMemo.SetShipMethodListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetDllVersion() {
      return creditMemo.GetDllVersion();
    }

    public void SetShipAddress(string value) {
      try {
        creditMemo.SetShipAddress(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// EstablishBaseSession and CloseBaseSession return the string results of CreditMemo's own
    /// session members without converting QbException. EstablishSession and CloseSession further
    /// down are void, go through QbConnection, and do convert it.
    /// </summary>
    public string EstablishBaseSession() {
      return creditMemo.EstablishSession();
    }

    public string GetTaxItemListId() {
      return creditMemo.GetTaxItemListId();
    }

    public void SetTaxItemFullName(string value) {
      try {
        creditMemo.SetTaxItemFullName(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string CloseBaseSession() {
      return creditMemo.CloseSession();
    }

    public void SetTaxItemListId(string value) {
      try {
        creditMemo.SetTaxItemListId(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetXChildCount() {
      return creditMemo.GetXChildCount();
    }

    public void NotifyStatusText(string value) {
      try {
        creditMemo.NotifyStatusText(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetXElement() {
      return creditMemo.GetXElement();
    }

    public void SendRequest(string value) {
      try {
        creditMemo.SendRequest(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public string GetTotalAmountListId() {
      return creditMemo.GetTotalAmountListId();
    }

    public string GetBaseXElement() {
      return ((TransactionBase)creditMemo).GetXElement();
    }

    /// <summary>
    /// This is the TransactionBase counterpart of NotifyStatusText, and it also wraps errors.
    /// </summary>
    public void NotifyBaseStatusText(string value) {
      try {
        ((TransactionBase)creditMemo).NotifyStatusText(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// AddObject and ModifyObject take no arguments and act on the values already stored through
    /// the setters. Fields and lines therefore have to be set before either is called.
    /// </summary>
    public void AddObject() {
      try {
        creditMemo.AddObject();
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Closes through the QbConnection view and converts failures to InQBException, unlike
    /// CloseBaseSession.
    /// </summary>
    public void CloseSession() {
      try {
        ((QbConnection)creditMemo).CloseSession();
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Forwards the value to Config on the Constants view and returns its string result. A
    /// QbException is wrapped before it leaves.
    /// </summary>
    public string ProcessXml(string value) {
      try {
        return ((Constants)creditMemo).Config(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// This void form goes through QbXmlRequestBase and wraps errors. GetQueryDataExt above returns
    /// a string and does not wrap errors.
    /// </summary>
    public void QueryDataExt() {
      try {
        ((QbXmlRequestBase)creditMemo).QueryDataExt();
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Passes the value unchanged to SendGet and converts any QbException in the same way as the
    /// other request methods.
    /// </summary>
    public void SendGet(string value) {
      try {
        creditMemo.SendGet(value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Opens the session through QbConnection. The string-returning EstablishBaseSession above uses
    /// CreditMemo's own member instead.
    /// </summary>
    public void EstablishSession() {
      try {
        ((QbConnection)creditMemo).EstablishSession();
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// The name and value are handed over as a pair. The wrapper does not check either one.
    /// </summary>
    public void SetCustomField(string name, string value) {
      try {
        creditMemo.SetCustomField(name, value);
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    public void ModifyObject() {
      try {
        creditMemo.ModifyObject();
      } catch (QbException e) {
        throw new InQBException(e);
      }
    }

    /// <summary>
    /// Each On... method forwards its arguments unchanged to the matching handler member when a
    /// handler exists, and otherwise does nothing. The methods are virtual, so a subclass can
    /// intercept a callback before it reaches the handler.
    /// </summary>
    public virtual void OnIndexedValueChanged(int index, string value) {
      if (this.events != null) {
        this.events.IndexedValueChanged(index, value);
      }
    }

    /// <summary>
    /// The data and flags arrays are passed by reference. The handler therefore sees the very same
    /// arrays, and any changes it makes to them are visible to the code that raised the callback.
    /// </summary>
    public virtual void OnDataReceived(byte[] data, string arg1, string arg2, string arg3, bool[] flags) {
      if (this.events != null) {
        this.events.DataReceived(data, arg1, arg2, arg3, flags);
      }
    }

    public virtual void OnValueChanged(string value) {
      if (this.events != null) {
        this.events.ValueChanged(value);
      }
    }

    /// <summary>
    /// When no handler is set, the error text is dropped. Nothing is thrown and nothing is logged
    /// here.
    /// </summary>
    public virtual void OnErrorMessage(string value) {
      if (this.events != null) {
        this.events.ErrorMessage(value);
      }
    }

    public virtual void OnIndexedStatusChanged(int index, string value) {
      if (this.events != null) {
        this.events.IndexedStatusChanged(index, value);
      }
    }
  }
}
