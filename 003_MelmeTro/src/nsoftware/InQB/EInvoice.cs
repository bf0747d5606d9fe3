/*
 * Exposes an InvoiceTransaction through flat invoice-named getters and setters, an indexed line
 * collection, a read-only tax collection, action methods and notification hooks. The constructor
 * builds the transaction with this component as both host arguments, then seeds it through the
 * same calls the public setters use. After that, each property and action forwards to one member
 * of the transaction, or of a line or linked-transaction entry, often through a cast to
 * ReceivableTransactionBase, TransactionBase, TransactionQuery, QbConnection or a line base type.
 * Setters and actions turn QbException into InQBException, while getters and the add, remove and
 * clear methods let exceptions pass as thrown. The virtual On methods pass notifications to an
 * optional IEInvoiceEvents sink, and Dispose releases the transaction, after which nothing else
 * may be called.
 */
using System;
using QbXml.Transactions;
namespace nsoftware.InQB {
/// <summary>
/// Serves both as the public API and as the host object the transaction is built with. It
/// implements IComponentHost and IChargeSettings, and the constructor passes this for both
/// InvoiceTransaction arguments. It keeps no invoice values in its own fields; every value is read
/// from or written to transaction.
/// </summary>
public class EInvoice : InvoiceComponentBase, IComponentHost, IChargeSettings, IDisposable {
  /// <summary>
  /// With no sink, events stays null and each On method returns without doing anything.
  /// </summary>
  public EInvoice() : this(null) {}
  
  /// <summary>
  /// Owned by this component and released in Dispose. Every member other than the constructors,
  /// Dispose and the On methods dereferences it without a null check. None of them may be used
  /// after Dispose, or after a construction that left it null.
  /// </summary>
  private InvoiceTransaction transaction = null;
  /// <summary>
  /// Optional notification sink. Null is allowed and makes the On methods do nothing.
  /// </summary>
  private IEInvoiceEvents events = null;
  /// <summary>
  /// Seeds the new transaction with empty strings, 0 and false. Apart from SetRequestMode(0), each
  /// call is the same call, through the same cast, that one public setter makes, and the calls
  /// follow the setters' order from SetReference down to SetSpecId. SetRemarks, SetAttachmentName
  /// and the line setters have no seeding call.
  /// </summary>
  public EInvoice(IEInvoiceEvents events) {
    this.events = events;
    // A QbException from any step is swallowed and the constructor still returns. The remaining
    // seeding calls are skipped, and if InvoiceTransaction's own constructor threw, transaction
    // stays null.
    try {
      // The component is passed as both host arguments, so the transaction holds references back
      // to this object.
      this.transaction = new InvoiceTransaction(this, this);
      ((ReceivableTransactionBase) this.transaction).SetMessageSetId("");
      this.transaction.SetConnectionString("");
      this.transaction.SetBillAddress("");
      ((TransactionBase) this.transaction).SetMessageSetId("");
      this.transaction.SetCustomerMessageFullName("");
      this.transaction.SetCustomerMessageListId("");
      ((TransactionBase) this.transaction).SetConnectionString("");
      this.transaction.SetDueDate("");
      // The same call SetPrecision makes, so the int-valued property starts at 0.
      this.transaction.SetFinanceCharge(0);
      ((TransactionQuery) this.transaction).SetIncludeLinkedTxns(false);
      // Together with the calls around it, this seeds the three bool-backed properties IsDraft,
      // IsPaid and IsArchived with false.
      this.transaction.SetIsPending(false);
      this.transaction.SetIsToBePrinted(false);
      this.transaction.NotifyStatusText("");
      this.transaction.SetMemo("");
      ((ReceivableTransactionBase) this.transaction).BuildGetXml("");
      ((QbConnection) this.transaction).SetConnectionString("");
      // No public setter in this class reaches SetRequestMode, so nothing here changes request
      // mode after this call.
      this.transaction.SetRequestMode(0);
      ((TransactionBase) this.transaction).BuildGetXml("");
      this.transaction.SetSalesRepFullName("");
      this.transaction.SetSalesRepListId("");
      ((TransactionBase) this.transaction).SendRequest("");
      this.transaction.SetShipMethodFullName("");
      this.transaction.SetShipMethodListId("");
      this.transaction.SetShipAddress("");
      this.transaction.SetTaxItemFullName("");
      this.transaction.SetTaxItemListId("");
      this.transaction.SetMessageSetId("");
      this.transaction.BuildGetXml("");
      ((ReceivableTransactionBase) this.transaction).NotifyStatusText("");
      this.transaction.SendRequest("");
      ((TransactionBase) this.transaction).NotifyStatusText("");
    }
    catch(QbException) {}
  }
  /// <summary>
  /// A second call finds transaction null and skips the block. events is not cleared, so the On
  /// methods still reach the sink after disposal.
  /// </summary>
  public void Dispose() {
    if (transaction != null) {
      transaction.Dispose();
      transaction = null;
    }
  }
  
  /// <summary>
  /// Returns the String from IsIncludeLinkedTxns on the transaction as typed. GetIsDraft calls the
  /// same name through TransactionQuery and gets a bool, which shows that a cast can select a
  /// different member. GetIssueDate and GetEndpoint reach this name through
  /// ReceivableTransactionBase and TransactionBase, so keep each cast exactly as written when
  /// editing.
  /// </summary>
  public String GetInvoiceNumber() {
    String ret = transaction.IsIncludeLinkedTxns();
    return ret;
    
  }
  
  /// <summary>
  /// Reads QueryDataExt through ReceivableTransactionBase. GetDueDate (uncast) and GetBuyerName
  /// (TransactionBase) return the same-named call through other types.
  /// </summary>
  public String GetReference() {
    String ret = ((ReceivableTransactionBase) transaction).QueryDataExt();
    return ret;
    
  }
  
  /// <summary>
  /// Writes through the ReceivableTransactionBase view of SetMessageSetId. SetNote and
  /// SetVersionName reach the same name through TransactionBase and uncast, so the three setters
  /// differ only by the cast.
  /// </summary>
  public void SetReference(String /*string*/ v) {
    try {
      ((ReceivableTransactionBase) transaction).SetMessageSetId(v);
    }
    catch(QbException ex) {
      // Only QbException is converted, and the original is handed to InQBException. An exception
      // of any other type from the call leaves this method unchanged.
      throw new InQBException(ex);
    }
  }
  public String GetIssueDate() {
    String ret = ((ReceivableTransactionBase) transaction).IsIncludeLinkedTxns();
    return ret;
    
  }
  
  public void SetIssueDate(String /*string*/ v) {
    try {
      transaction.SetConnectionString(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Read-only: no public setter in this class pairs with this getter.
  /// </summary>
  public String GetDueDate() {
    String ret = transaction.QueryDataExt();
    return ret;
    
  }
  
  public String GetCurrency() {
    String ret = transaction.GetSupportedVersions();
    return ret;
    
  }
  
  public void SetCurrency(String /*string*/ v) {
    try {
      transaction.SetBillAddress(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String GetNote() {
    // Through the TransactionBase and ReceivableTransactionBase casts (here and in
    // GetAltReference), GetXPathText returns a string. Called on the transaction as typed, in
    // GetPrecision, it returns an int.
    String ret = ((TransactionBase) transaction).GetXPathText();
    return ret;
    
  }
  
  public void SetNote(String /*string*/ v) {
    try {
      ((TransactionBase) transaction).SetMessageSetId(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String GetSupplierName() {
    String ret = transaction.GetCustomerMessageListId();
    return ret;
    
  }
  
  public void SetSupplierName(String /*string*/ v) {
    try {
      transaction.SetCustomerMessageFullName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String GetSupplierTaxId() {
    String ret = transaction.GetCustomerMessageFullName();
    return ret;
    
  }
  
  public void SetSupplierTaxId(String /*string*/ v) {
    try {
      transaction.SetCustomerMessageListId(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String GetBuyerName() {
    String ret = ((TransactionBase) transaction).QueryDataExt();
    return ret;
    
  }
  
  public void SetBuyerName(String /*string*/ v) {
    try {
      ((TransactionBase) transaction).SetConnectionString(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String GetBuyerTaxId() {
    String ret = transaction.GetCompanyFileName();
    return ret;
    
  }
  
  public void SetBuyerTaxId(String /*string*/ v) {
    try {
      transaction.SetDueDate(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Returns the int form of GetXPathText. The constructor has already passed 0 to
  /// SetFinanceCharge, the call that SetPrecision uses.
  /// </summary>
  public int GetPrecision() {
    int ret = transaction.GetXPathText();
    return ret;
    
  }
  
  /// <summary>
  /// No range check is made here: any int, zero or negative included, goes straight to
  /// SetFinanceCharge. Only a QbException that call raises is reported, as InQBException.
  /// </summary>
  public void SetPrecision(int /*int*/ v) {
    try {
      transaction.SetFinanceCharge(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// The bool-typed view of IsIncludeLinkedTxns, reached through TransactionQuery. SetIsDraft
  /// writes through the same cast.
  /// </summary>
  public bool GetIsDraft() {
    bool ret = ((TransactionQuery) transaction).IsIncludeLinkedTxns();
    return ret;
    
  }
  
  public void SetIsDraft(bool /*boolean*/ v) {
    try {
      ((TransactionQuery) transaction).SetIncludeLinkedTxns(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// GetXChildCount on the transaction as typed yields a bool. GetRouting and GetSchema call it
  /// through TransactionBase and ReceivableTransactionBase and get strings.
  /// </summary>
  public bool GetIsPaid() {
    bool ret = transaction.GetXChildCount();
    return ret;
    
  }
  
  /// <summary>
  /// Read-only. GetXText through ReceivableTransactionBase yields a bool, whereas GetTimeout
  /// (TransactionBase) and GetProfile (uncast) get strings from the same name.
  /// </summary>
  public bool GetIsCancelled() {
    bool ret = ((ReceivableTransactionBase) transaction).GetXText();
    return ret;
    
  }
  
  public void SetIsPaid(bool /*boolean*/ v) {
    try {
      transaction.SetIsPending(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public bool GetIsArchived() {
    bool ret = transaction.GetIsToBePrinted();
    return ret;
    
  }
  
  public void SetIsArchived(bool /*boolean*/ v) {
    try {
      transaction.SetIsToBePrinted(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Removes an element from the collection.
  /// </summary>
  public void RemoveLine(int /*int*/ j) {
    // Unlike the setters, this has no try block, so a bad index or any collection error reaches
    // the caller as thrown, never as InQBException. ClearLines and AddLine behave the same way.
    transaction.GetLineItems().RemoveAt(j);
  }
  /// <summary>
  /// Removes all the elements in the collection.
  /// </summary>
  public void ClearLines() {
    transaction.GetLineItems().Clear();
  }
  /// <summary>
  /// Appends an element to the collection.
  /// </summary>
  public void AddLine() {
    // AddLine takes no arguments, so the new InvoiceLine holds only what its parameterless
    // constructor sets. Its values are filled in afterwards, by index, through the SetLine
    // methods.
    transaction.GetLineItems().Add(new InvoiceLine());
  }
  /// <summary>
  /// Returns the number of elements in the collection.
  /// </summary>
  public int GetLineCount() {
    // The upper bound for every line index j below: valid values run from 0 to this count minus 1.
    int ret = transaction.GetLineItems().Count;
    return ret;
    
  }
  public String /*string*/ GetLineText(int /*int*/ j) {
    // Each line accessor casts the entry to InvoiceLine, often followed by a base view such as
    // AddModField, OptionalField, StandardLineItem or ItemLineItem. An entry that is not an
    // InvoiceLine throws InvalidCastException. The view matters: OwnerLacksValue is reached here
    // through AddModField, in GetLineTaxCode through StandardLineItem, in GetLineUnitPrice through
    // ItemLineItem and in GetLineComment uncast.
    String ret = ((AddModField) ((InvoiceLine) transaction.GetLineItems()[j])).OwnerLacksValue();
    return ret;
    
  }
  public void SetLineText(int /*int*/ j, String /*string*/ v) {
    // The indexer runs inside the try, but an out-of-range j raises the collection's own
    // exception, which is not caught unless it is a QbException. Only failures of that type from
    // this line become InQBException.
    try {
      ((AddModField) ((InvoiceLine) transaction.GetLineItems()[j])).SetValueText(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineCode(int /*int*/ j) {
    String ret = ((OptionalField) ((InvoiceLine) transaction.GetLineItems()[j])).GetOwner();
    return ret;
    
  }
  public void SetLineCode(int /*int*/ j, String /*string*/ v) {
    try {
      ((OptionalField) ((InvoiceLine) transaction.GetLineItems()[j])).GetFieldValue(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineUnit(int /*int*/ j) {
    String ret = ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).GetOwner();
    return ret;
    
  }
  public void SetLineUnit(int /*int*/ j, String /*string*/ v) {
    try {
      ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).GetFieldValue(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineQuantity(int /*int*/ j) {
    String ret = ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).OwnerHasId();
    return ret;
    
  }
  public void SetLineQuantity(int /*int*/ j, String /*string*/ v) {
    try {
      ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).SetTypeName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineRate(int /*int*/ j) {
    String ret = ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).OwnerHasName();
    return ret;
    
  }
  public void SetLineRate(int /*int*/ j, String /*string*/ v) {
    try {
      ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).SetModTag(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineAmount(int /*int*/ j) {
    String ret = ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).OwnerHasKey();
    return ret;
    
  }
  public void SetLineAmount(int /*int*/ j, String /*string*/ v) {
    try {
      ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).SetEntityTypeName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineTaxCode(int /*int*/ j) {
    String ret = ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).OwnerLacksValue();
    return ret;
    
  }
  public void SetLineTaxCode(int /*int*/ j, String /*string*/ v) {
    try {
      ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).SetValueText(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineDiscount(int /*int*/ j) {
    String ret = ((InvoiceLine) transaction.GetLineItems()[j]).GetOwner();
    return ret;
    
  }
  public void SetLineDiscount(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetRate(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineNotes(int /*int*/ j) {
    String ret = ((InvoiceLine) transaction.GetLineItems()[j]).OwnerHasId();
    return ret;
    
  }
  public void SetLineNotes(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetRatePercent(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Write-only at line level: no GetLineNetAmount exists, and the value goes to SetPriceLevelName
  /// on the InvoiceLine. SetLineGrossAmount below is likewise write-only.
  /// </summary>
  public void SetLineNetAmount(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetPriceLevelName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void SetLineGrossAmount(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetPriceLevelRef(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineTotal(int /*int*/ j) {
    String ret = ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).GetOrdinal();
    return ret;
    
  }
  public void SetLineTotal(int /*int*/ j, String /*string*/ v) {
    try {
      ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).SetOtherText(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineDate(int /*int*/ j) {
    String ret = ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).MarkModified();
    return ret;
    
  }
  public void SetLineDate(int /*int*/ j, String /*string*/ v) {
    try {
      ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).SetClassName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineReference(int /*int*/ j) {
    String ret = ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).IsModified();
    return ret;
    
  }
  /// <summary>
  /// Writes through the InvoiceLine itself, while GetLineReference reads through the
  /// StandardLineItem view. The getter and setter use different cast levels, and the same holds for
  /// the Category and Basis pairs.
  /// </summary>
  public void SetLineReference(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetRequiredVersion(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineBasis(int /*int*/ j) {
    String ret = ((InvoiceLine) transaction.GetLineItems()[j]).OwnerHasName();
    return ret;
    
  }
  public void SetLineBasis(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).GetFieldValue(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineCategory(int /*int*/ j) {
    String ret = ((StandardLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).MarkForced();
    return ret;
    
  }
  public void SetLineCategory(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetExtraTag(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineCharge(int /*int*/ j) {
    String ret = ((InvoiceLine) transaction.GetLineItems()[j]).IsForced();
    return ret;
    
  }
  public void SetLineCharge(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetTagPath(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineSubtotal(int /*int*/ j) {
    String ret = ((InvoiceLine) transaction.GetLineItems()[j]).GetPresence();
    return ret;
    
  }
  public void SetLineSubtotal(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetOverrideAccountRef(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineAllowance(int /*int*/ j) {
    String ret = ((InvoiceLine) transaction.GetLineItems()[j]).GetFieldName();
    return ret;
    
  }
  public void SetLineAllowance(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetOverrideAccountName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineTaxRate(int /*int*/ j) {
    // GetLineAmount and GetLineCustom call OwnerHasKey through StandardLineItem and InvoiceLine,
    // while this call goes through the ItemLineItem view.
    String ret = ((ItemLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).OwnerHasKey();
    return ret;
    
  }
  public void SetLineTaxRate(int /*int*/ j, String /*string*/ v) {
    try {
      ((ItemLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).SetTypeName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineUnitPrice(int /*int*/ j) {
    String ret = ((ItemLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).OwnerLacksValue();
    return ret;
    
  }
  public void SetLineUnitPrice(int /*int*/ j, String /*string*/ v) {
    try {
      ((ItemLineItem) ((InvoiceLine) transaction.GetLineItems()[j])).SetModTag(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineWeight(int /*int*/ j) {
    String ret = ((InvoiceLine) transaction.GetLineItems()[j]).GetItemGroupName();
    return ret;
    
  }
  public void SetLineWeight(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetItemGroupRef(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineVolume(int /*int*/ j) {
    String ret = ((InvoiceLine) transaction.GetLineItems()[j]).GetItemGroupRef();
    return ret;
    
  }
  public void SetLineVolume(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetItemGroupName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineCustom(int /*int*/ j) {
    String ret = ((InvoiceLine) transaction.GetLineItems()[j]).OwnerHasKey();
    return ret;
    
  }
  public void SetLineCustom(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetTypeName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineComment(int /*int*/ j) {
    String ret = ((InvoiceLine) transaction.GetLineItems()[j]).OwnerLacksValue();
    return ret;
    
  }
  public void SetLineComment(int /*int*/ j, String /*string*/ v) {
    try {
      ((InvoiceLine) transaction.GetLineItems()[j]).SetModTag(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// The tax entries come from GetShipMethodListId on the transaction as typed, which here returns
  /// a collection with Count and an indexer. GetHashAlgorithm calls that name through
  /// TransactionBase and gets a string. This class can only read tax entries; it has no member to
  /// add, remove or change them.
  /// </summary>
  public int GetTaxCount() {
    int ret = transaction.GetShipMethodListId().Count;
    return ret;
    
  }
  public String /*string*/ GetTaxCategory(int /*int*/ j) {
    // Each entry is cast to LinkedTransaction. An index outside 0 to GetTaxCount() minus 1 throws
    // the list's own out-of-range exception, unwrapped.
    String ret = ((LinkedTransaction) transaction.GetShipMethodListId()[j]).MarkForced();
    return ret;
    
  }
  public String /*string*/ GetTaxType(int /*int*/ j) {
    String ret = ((LinkedTransaction) transaction.GetShipMethodListId()[j]).GetOrdinal();
    return ret;
    
  }
  public String /*string*/ GetTaxRegion(int /*int*/ j) {
    String ret = ((LinkedTransaction) transaction.GetShipMethodListId()[j]).IsModified();
    return ret;
    
  }
  public String /*string*/ GetTaxDate(int /*int*/ j) {
    String ret = ((LinkedTransaction) transaction.GetShipMethodListId()[j]).MarkModified();
    return ret;
    
  }
  public String /*string*/ GetTaxValue(int /*int*/ j) {
    String ret = ((LinkedTransaction) transaction.GetShipMethodListId()[j]).OwnerHasKey();
    return ret;
    
  }
  public String /*string*/ GetTaxNote(int /*int*/ j) {
    String ret = ((LinkedTransaction) transaction.GetShipMethodListId()[j]).OwnerLacksValue();
    return ret;
    
  }
  /// <summary>
  /// Reads ResetMessageSetId on the transaction as typed. GetSignatureAlgorithm reads the same name
  /// through TransactionBase.
  /// </summary>
  public String /*string*/ GetTermsText() {
    String ret = transaction.ResetMessageSetId();
    return ret;
    
  }
  public void SetTermsText(String /*string*/ v) {
    try {
      // The constructor makes this same call with an empty string.
      transaction.NotifyStatusText(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetFooterText() {
    String ret = transaction.GetMemo();
    return ret;
    
  }
  public void SetFooterText(String /*string*/ v) {
    try {
      transaction.SetMemo(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetAltReference() {
    String ret = ((ReceivableTransactionBase) transaction).GetXPathText();
    return ret;
    
  }
  public void SetAltReference(String /*string*/ v) {
    try {
      ((ReceivableTransactionBase) transaction).BuildGetXml(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Write-only: no getter reads this back. SetConnectionString is reached here through
  /// QbConnection, in SetIssueDate uncast, and in SetBuyerName through TransactionBase.
  /// </summary>
  public void SetSignatureName(String /*string*/ v) {
    try {
      ((QbConnection) transaction).SetConnectionString(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Read-only from this class.
  /// </summary>
  public String /*string*/ GetSignature() {
    String ret = transaction.GetMessageSetId();
    return ret;
    
  }
  public String /*string*/ GetRemarks() {
    String ret = transaction.GetConnectionMode();
    return ret;
    
  }
  public void SetRemarks(String /*string*/ v) {
    try {
      // The value goes to ProcessXmlResponse. The constructor does not seed this property.
      transaction.ProcessXmlResponse(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetAttachmentName() {
    // Reads through QbConnection, while SetAttachmentName writes uncast through SetQbxmlVersion.
    String ret = ((QbConnection) transaction).GetQbxmlVersion();
    return ret;
    
  }
  public void SetAttachmentName(String /*string*/ v) {
    try {
      transaction.SetQbxmlVersion(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetEndpoint() {
    String ret = ((TransactionBase) transaction).IsIncludeLinkedTxns();
    return ret;
    
  }
  /// <summary>
  /// Read-only. The string form of GetXChildCount, reached through TransactionBase.
  /// </summary>
  public String /*string*/ GetRouting() {
    String ret = ((TransactionBase) transaction).GetXChildCount();
    return ret;
    
  }
  public void SetEndpoint(String /*string*/ v) {
    try {
      ((TransactionBase) transaction).BuildGetXml(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetOutputFile() {
    String ret = transaction.GetSalesRepListId();
    return ret;
    
  }
  public void SetOutputFile(String /*string*/ v) {
    try {
      transaction.SetSalesRepFullName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetInputFile() {
    String ret = transaction.GetSalesRepFullName();
    return ret;
    
  }
  public void SetInputFile(String /*string*/ v) {
    try {
      transaction.SetSalesRepListId(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Read-only: returns GetSalesTaxTotal, which no member here sets.
  /// </summary>
  public String /*string*/ GetCertificate() {
    String ret = transaction.GetSalesTaxTotal();
    return ret;
    
  }
  public String /*string*/ GetTimeout() {
    String ret = ((TransactionBase) transaction).GetXText();
    return ret;
    
  }
  public void SetTimeout(String /*string*/ v) {
    try {
      ((TransactionBase) transaction).SendRequest(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetHashAlgorithm() {
    String ret = ((TransactionBase) transaction).GetShipMethodListId();
    return ret;
    
  }
  public void SetHashAlgorithm(String /*string*/ v) {
    try {
      transaction.SetShipMethodFullName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetSignatureAlgorithm() {
    String ret = ((TransactionBase) transaction).ResetMessageSetId();
    return ret;
    
  }
  public void SetSignatureAlgorithm(String /*string*/ v) {
    try {
      transaction.SetShipMethodListId(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLocale() {
    String ret = transaction.GetDllVersion();
    return ret;
    
  }
  public void SetLocale(String /*string*/ v) {
    try {
      transaction.SetShipAddress(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetCountryCode() {
    // Returns the string from EstablishSession. ClearErrors makes the same-named call through
    // QbConnection and discards its result.
    String ret = transaction.EstablishSession();
    return ret;
    
  }
  public String /*string*/ GetLanguageCode() {
    String ret = transaction.GetTaxItemListId();
    return ret;
    
  }
  public void SetCountryCode(String /*string*/ v) {
    try {
      transaction.SetTaxItemFullName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetVersionName() {
    // Returns the string from CloseSession on the transaction as typed. CheckInvoice calls it
    // through QbConnection.
    String ret = transaction.CloseSession();
    return ret;
    
  }
  public void SetLanguageCode(String /*string*/ v) {
    try {
      transaction.SetTaxItemListId(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetSchemaVersion() {
    // Read-only. GetDocType and GetSpecId read GetXElement through ReceivableTransactionBase and
    // TransactionBase.
    String ret = transaction.GetXElement();
    return ret;
    
  }
  public void SetVersionName(String /*string*/ v) {
    try {
      transaction.SetMessageSetId(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetProfile() {
    String ret = transaction.GetXText();
    return ret;
    
  }
  public void SetProfile(String /*string*/ v) {
    try {
      transaction.BuildGetXml(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetSchema() {
    String ret = ((ReceivableTransactionBase) transaction).GetXChildCount();
    return ret;
    
  }
  public void SetSchema(String /*string*/ v) {
    try {
      ((ReceivableTransactionBase) transaction).NotifyStatusText(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetDocType() {
    String ret = ((ReceivableTransactionBase) transaction).GetXElement();
    return ret;
    
  }
  public void SetDocType(String /*string*/ v) {
    try {
      transaction.SendRequest(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetSpecId() {
    String ret = ((TransactionBase) transaction).GetXElement();
    return ret;
    
  }
  public void SetSpecId(String /*string*/ v) {
    try {
      ((TransactionBase) transaction).NotifyStatusText(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// AddObject takes no arguments, so whatever it acts on is state the transaction already holds
  /// from the setters and line methods; set those first. SaveInvoice uses ModifyObject the same
  /// way.
  /// </summary>
  public void ApplyChanges() {
    try {
      transaction.AddObject();
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void CheckInvoice() {
    try {
      ((QbConnection) transaction).CloseSession();
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// The only action that returns a value. The return sits inside the try, so a QbException from
  /// Config is still converted.
  /// </summary>
  public String /*string*/ TransformText(String /*string*/ idfn) {
    try {
      return ((Constants) transaction).Config(idfn);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Runs QueryDataExt through QbXmlRequestBase and drops its result. GetReference, GetDueDate and
  /// GetBuyerName expose the same-named call through other casts.
  /// </summary>
  public void ValidateSchema() {
    try {
      ((QbXmlRequestBase) transaction).QueryDataExt();
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void ApplyTemplate(String /*string*/ v) {
    try {
      transaction.SendGet(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void ClearErrors() {
    try {
      ((QbConnection) transaction).EstablishSession();
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Both strings go to SetCustomField unchanged and in order. No getter here reads fields added
  /// this way.
  /// </summary>
  public void AddField(String /*string*/ v, String /*string*/ value) {
    try {
      transaction.SetCustomField(v, value);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void SaveInvoice() {
    try {
      transaction.ModifyObject();
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Virtual so a subclass can intercept it. The base version forwards only when a sink was given
  /// and otherwise drops the notification; the other On methods follow the same rule.
  /// </summary>
  public virtual void OnLineMessage(int /*int*/ code, String /*string*/ message) {
    if (events != null) {
      events.FireLineMessage(code, message);
    }
  }
  /// <summary>
  /// accept is an array, so a handler that sets its elements changes the caller's array, which the
  /// caller can inspect after this returns.
  /// </summary>
  public virtual void OnFileData(byte[] /*byte[]*/ data, String /*string*/ name, String /*string*/ type, String /*string*/ description, bool[] accept) {
    if (events != null) {
      events.FireFileData(data, name, type, description, accept);
    }
  }
  public virtual void OnStatusMessage(String /*string*/ message) {
    if (events != null) {
      events.FireStatusMessage(message);
    }
  }
  public virtual void OnWarning(String /*string*/ message) {
    if (events != null) {
      events.FireWarning(message);
    }
  }
  public virtual void OnFieldChanged(int /*int*/ code, String /*string*/ message) {
    if (events != null) {
      events.FireFieldChanged(code, message);
    }
  }
}
}
