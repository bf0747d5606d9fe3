/*
 * Wraps one Bill object behind a flat set of read, write, list and execute members, and forwards
 * events to an optional IEBillEvents sink. The constructor builds the Bill with this instance as
 * both of its arguments, then sets a fixed run of members to empty text, false or zero, so the
 * wrapped object starts from known values. Readers return what a Bill member gives back, often
 * through a cast to one of its base types. Writers and Execute members pass the caller's value on
 * and turn a QbException into InQBException. Three lists of entries are reached through the Bill:
 * two editable and one read-only. Dispose releases the Bill, after which any member that touches
 * it dereferences null.
 */
namespace nsoftware.InQB {
using System;
using QbXml.Transactions;
/// <summary>
/// Passes itself to Bill as both constructor arguments, so anything Bill calls through those
/// arguments runs on this instance. Callers get one flat member set instead of handling Bill and
/// its base types directly.
/// </summary>
public class EBill : IBillCallbacks, IComponentHost, IChargeSettings, System.IDisposable {
  /// <summary>
  /// Builds a wrapper with no event sink, so each Raise method returns without forwarding anything.
  /// </summary>
  public EBill() : this (null) {}
  
  /// <summary>
  /// The one Bill this wrapper owns and disposes. It stays null if the Bill constructor throws
  /// QbException, and it becomes null after Dispose. Members that dereference it then throw
  /// NullReferenceException rather than InQBException.
  /// </summary>
  private Bill bill = null;

  /// <summary>
  /// Receiver for the Raise methods. It is set only in the constructor, and null means events are
  /// not forwarded.
  /// </summary>
  private IEBillEvents events = null;

  /// <summary>
  /// The sink is stored before the Bill is built, so any Raise call made during Bill construction
  /// or the setters below already sees it.
  /// </summary>
  public EBill(IEBillEvents events) {
    this.events = events; 
    // The Bill is assigned first, so a QbException from a setter still leaves the Bill in place.
    // Only the setters after the failing one are skipped, and the exception is discarded. For
    // example, if the fifth call, NotifyStatusText, threw, the four calls before it would have
    // taken effect and the remaining nine would not run. The same names are called through
    // different casts, so removing a cast or a seemingly repeated call may change which
    // declaration runs.
    try {      this.bill = new Bill(this, this);       ((VendorTransactionBase)bill).SetMessageSetId("");       ((VendorTransactionBase)bill).SetConnectionString("");       bill.SetConnectionString("");       bill.SetIncludeLinkedTxns(false);       bill.NotifyStatusText("");       ((TransactionWithLines)bill).SetMessageSetId("");       ((QbConnection)bill).SetConnectionString("");       bill.SetRequestMode(0);       ((TransactionWithLines)bill).BuildGetXml("");       bill.SetMessageSetId("");       bill.BuildGetXml("");       ((TransactionWithLines)bill).SetConnectionString("");       ((VendorTransactionBase)bill).NotifyStatusText("");       ((VendorTransactionBase)bill).BuildGetXml("");     } catch (QbException e) {}
  }

  /// <summary>
  /// Can be called more than once: the null check and the reset make later calls do nothing. Only
  /// the Bill is released; the event sink reference is kept.
  /// </summary>
  public void Dispose() {
    if (bill != null) {      bill.Dispose();      bill = null;    }
  }
  /// <summary>
  /// Readers and writers that share a name often reach different Bill members through different
  /// casts. For example, WritePrimaryText calls SetMessageSetId on VendorTransactionBase, while
  /// this reads GetXElement on TransactionWithLines, so pair members by what they call, not by
  /// their names. Readers catch nothing, so a QbException from a getter reaches the caller
  /// unwrapped.
  /// </summary>
  public String ReadPrimaryText()  {  return ((TransactionWithLines)bill).GetXElement();  }
  public String ReadSecondaryText()  {  return ((VendorTransactionBase)bill).QueryDataExt();  }
  /// <summary>
  /// Only QbException is converted, with the original passed into InQBException; any other
  /// exception type passes through unchanged.
  /// </summary>
  public void WritePrimaryText(String value)  {     try {      ((VendorTransactionBase)this.bill).SetMessageSetId(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadTertiaryText()  {  return ((VendorTransactionBase)bill).IsIncludeLinkedTxns();  }
  public void WriteTertiaryText(String value)  {     try {      ((VendorTransactionBase)this.bill).SetConnectionString(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The name IsIncludeLinkedTxns yields text here and in ReadTertiaryText, a list through
  /// TransactionLineBase, and bool through TransactionQuery, so the static type decides which
  /// declaration is read.
  /// </summary>
  public String ReadQuaternaryText()  {  return bill.IsIncludeLinkedTxns();  }
  public void WriteQuaternaryText(String value)  {     try {      this.bill.SetConnectionString(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The first list is the collection that IsIncludeLinkedTxns returns when Bill is seen as
  /// TransactionLineBase. List members catch nothing, so an out-of-range index raises whatever that
  /// collection throws, not InQBException.
  /// </summary>
  public void RemoveListItem(int index) {    ((TransactionLineBase)bill).IsIncludeLinkedTxns().RemoveAt(index);  }
  public void ClearListItems() {    ((TransactionLineBase)bill).IsIncludeLinkedTxns().Clear();  }
  /// <summary>
  /// Appends a new, blank ExpenseLine at the end, and its index is the count before the call. For
  /// example, on an empty list two calls create entries 0 and 1, and GetListItemCount then returns
  /// 2.
  /// </summary>
  public void AddListItem() {    ((TransactionLineBase)bill).IsIncludeLinkedTxns().Add(new ExpenseLine());  }
  public int GetListItemCount() {    return ((TransactionLineBase)bill).IsIncludeLinkedTxns().Count;  }
  /// <summary>
  /// Each entry accessor fetches the list again and casts the entry to ExpenseLine. Entries added
  /// by AddListItem pass that cast; an entry of another type placed in the list elsewhere makes it
  /// throw InvalidCastException.
  /// </summary>
  public String ReadListItemName(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).OwnerHasKey();  }
  public void WriteListItemName(int index, String value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).SetTypeName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// Reads OwnerLacksValue as declared on ExpenseLine. ReadListItemReference reads the same name
  /// through an AddModField cast, which may reach a different declaration.
  /// </summary>
  public String ReadListItemCode(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).OwnerLacksValue();  }
  public void WriteListItemCode(int index, String value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).SetModTag(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadListItemAmount(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).GetOrdinal();  }
  public void WriteListItemAmount(int index, String value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).SetEntityTypeName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public int ReadListItemQuantity(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).GetFieldName();  }
  public void WriteListItemQuantity(int index, int value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).BuildAt(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadListItemDate(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).IsForced();  }
  public void WriteListItemDate(int index, String value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).SetRequiredVersion(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadListItemMemo(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).GetPresence();  }
  public void WriteListItemMemo(int index, String value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).SetExtraTag(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadListItemNote(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).IsModified();  }
  public void WriteListItemNote(int index, String value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).SetOtherText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadListItemTag(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).MarkForced();  }
  public void WriteListItemTag(int index, String value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).SetCustomerName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The extra cast to AddModField selects that type's OwnerLacksValue and SetValueText. This pair
  /// can therefore differ from ReadListItemCode and WriteListItemSku, which call the same names on
  /// ExpenseLine.
  /// </summary>
  public String ReadListItemReference(int index)  {  return ((AddModField)((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index])).OwnerLacksValue();  }
  public void WriteListItemReference(int index, String value)  {     try {      ((AddModField)((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index])).SetValueText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadListItemSku(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).MarkModified();  }
  public void WriteListItemSku(int index, String value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).SetValueText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadListItemUnit(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).GetSalesTaxCode();  }
  public void WriteListItemUnit(int index, String value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).SetTagPath(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadListItemCategory(int index)  {  return ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).GetTaxCodeName();  }
  public void WriteListItemCategory(int index, String value)  {     try {      ((ExpenseLine)((TransactionLineBase)bill).IsIncludeLinkedTxns()[index]).SetSalesTaxCodeId(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// Returns bool because the TransactionQuery cast selects the IsIncludeLinkedTxns declared there,
  /// whereas ReadQuaternaryText gets text from the same name on Bill itself.
  /// </summary>
  public bool ReadFlagOne()  {  return ((TransactionQuery)bill).IsIncludeLinkedTxns();  }
  /// <summary>
  /// The constructor sets this flag to false before any caller can change it, so a new wrapper
  /// starts with it cleared unless an earlier initial setter threw.
  /// </summary>
  public void WriteFlagOne(bool value)  {     try {      this.bill.SetIncludeLinkedTxns(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// GetXChildCount returns bool on Bill itself but returns text through the TransactionWithLines
  /// and VendorTransactionBase casts used by ReadZetaText and ReadKappaText.
  /// </summary>
  public bool ReadFlagTwo()  {  return bill.GetXChildCount();  }
  /// <summary>
  /// The second list is the GetLineItems collection and works like the first: it is fetched again
  /// on each call, and indexes are not checked here.
  /// </summary>
  public void RemoveSecondListItem(int index) {    this.bill.GetLineItems().RemoveAt(index);  }
  public void ClearSecondList() {    bill.GetLineItems().Clear();  }
  /// <summary>
  /// Appends a blank StandardLineItem. The entry accessors below cast to that type, so an entry of
  /// any other type placed in this list by other code makes them throw InvalidCastException.
  /// </summary>
  public void AddSecondListItem() {    bill.GetLineItems().Add(new StandardLineItem());  }
  public int GetSecondListCount() {    return bill.GetLineItems().Count;  }
  public String ReadSecondItemName(int index)  {  return ((AddModField)((StandardLineItem)this.bill.GetLineItems()[index])).OwnerLacksValue();  }
  public void WriteSecondItemName(int index, String value)  {     try {      ((AddModField)((StandardLineItem)this.bill.GetLineItems()[index])).SetValueText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The OptionalField cast here, and the plain StandardLineItem calls in ReadSecondItemLabel and
  /// WriteSecondItemLabel, use the same names, GetOwner and GetFieldValue. They may reach different
  /// declarations, so the two pairs are kept apart.
  /// </summary>
  public String ReadSecondItemCode(int index)  {  return ((OptionalField)((StandardLineItem)this.bill.GetLineItems()[index])).GetOwner();  }
  public void WriteSecondItemCode(int index, String value)  {     try {      ((OptionalField)((StandardLineItem)this.bill.GetLineItems()[index])).GetFieldValue(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemLabel(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).GetOwner();  }
  public void WriteSecondItemLabel(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).GetFieldValue(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemValue(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).OwnerHasId();  }
  public void WriteSecondItemValue(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetTypeName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemText(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).OwnerHasName();  }
  public void WriteSecondItemText(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetModTag(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemNote(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).OwnerHasKey();  }
  public void WriteSecondItemNote(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetEntityTypeName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemMemo(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).OwnerLacksValue();  }
  public void WriteSecondItemMemo(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetValueText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemRemark(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).GetCost();  }
  public void WriteSecondItemRemark(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetCost(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemTag(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).IsModified();  }
  public void WriteSecondItemTag(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetRequiredVersion(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemRef(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).GetCustomerName();  }
  public void WriteSecondItemRef(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetCustomerRef(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemSku(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).GetCustomerRef();  }
  public void WriteSecondItemSku(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetCustomerName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemUnit(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).GetOrdinal();  }
  public void WriteSecondItemUnit(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetOtherText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemCategory(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).MarkModified();  }
  public void WriteSecondItemCategory(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetClassName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemGroup(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).MarkForced();  }
  public void WriteSecondItemGroup(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetExtraTag(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemKind(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).IsForced();  }
  public void WriteSecondItemKind(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetTagPath(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public int GetSecondItemRank(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).GetBillableStatus();  }
  public void WriteSecondItemRank(int index, int value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetBillableStatus(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemStatus(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).GetPresence();  }
  public void WriteSecondItemStatus(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetOverrideAccountRef(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemExtra(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).GetFieldName();  }
  public void WriteSecondItemExtra(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetOverrideAccountName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemDetail(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).GetItemGroupRef();  }
  public void WriteSecondItemDetail(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetItemGroupName(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadSecondItemInfo(int index)  {  return ((StandardLineItem)this.bill.GetLineItems()[index]).GetItemGroupName();  }
  public void WriteSecondItemInfo(int index, String value)  {     try {      ((StandardLineItem)this.bill.GetLineItems()[index]).SetItemGroupRef(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The third list has only a count and readers, with no add, remove or write. Entries are cast to
  /// LinkedTransaction, so an entry of any other type makes a read throw InvalidCastException.
  /// </summary>
  public int GetThirdListCount()  {  return bill.GetXText().Count;  }
  public String ReadThirdItemOne(int index)  {  return ((LinkedTransaction)this.bill.GetXText()[index]).MarkForced();  }
  public String ReadThirdItemTwo(int index)  {  return ((LinkedTransaction)this.bill.GetXText()[index]).GetOrdinal();  }
  public String ReadThirdItemThree(int index)  {  return ((LinkedTransaction)this.bill.GetXText()[index]).IsModified();  }
  public String ReadThirdItemFour(int index)  {  return ((LinkedTransaction)this.bill.GetXText()[index]).MarkModified();  }
  public String ReadThirdItemFive(int index)  {  return ((LinkedTransaction)this.bill.GetXText()[index]).OwnerHasKey();  }
  public String ReadThirdItemSix(int index)  {  return ((LinkedTransaction)this.bill.GetXText()[index]).OwnerLacksValue();  }
  public String ReadRootText()  {  return bill.GetXElement();  }
  public void WriteRootText(String value)  {     try {      this.bill.NotifyStatusText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadAlphaText()  {  return ((TransactionWithLines)bill).GetXPathText();  }
  public void WriteAlphaText(String value)  {     try {      ((TransactionWithLines)this.bill).SetMessageSetId(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The writer comes before its reader, and the two reach different members: SetConnectionString
  /// as declared on QbConnection, and GetMessageSetId on Bill itself.
  /// </summary>
  public void WriteBetaText(String value)  {     try {      ((QbConnection)this.bill).SetConnectionString(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadBetaText()  {  return bill.GetMessageSetId();  }
  public String ReadGammaText()  {  return bill.GetConnectionMode();  }
  /// <summary>
  /// The text is passed to ProcessXmlResponse and not kept by this wrapper. ReadGammaText reads
  /// GetConnectionMode, a different member.
  /// </summary>
  public void WriteGammaText(String value)  {     try {      this.bill.ProcessXmlResponse(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadDeltaText()  {  return ((QbConnection)bill).GetQbxmlVersion();  }
  public void WriteDeltaText(String value)  {     try {      this.bill.SetQbxmlVersion(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadEpsilonText()  {  return ((TransactionWithLines)bill).IsIncludeLinkedTxns();  }
  public String ReadZetaText()  {  return ((TransactionWithLines)bill).GetXChildCount();  }
  public void WriteEpsilonText(String value)  {     try {      ((TransactionWithLines)this.bill).BuildGetXml(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadEtaText()  {  return bill.QueryDataExt();  }
  public void WriteEtaText(String value)  {     try {      this.bill.SetMessageSetId(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadThetaText()  {  return bill.GetXPathText();  }
  public void WriteThetaText(String value)  {     try {      this.bill.BuildGetXml(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadIotaText()  {  return ((TransactionWithLines)bill).QueryDataExt();  }
  public void WriteIotaText(String value)  {     try {      ((TransactionWithLines)this.bill).SetConnectionString(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadKappaText()  {  return ((VendorTransactionBase)bill).GetXChildCount();  }
  public void WriteKappaText(String value)  {     try {      ((VendorTransactionBase)this.bill).NotifyStatusText(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public String ReadLambdaText()  {  return ((VendorTransactionBase)bill).GetXPathText();  }
  public void WriteLambdaText(String value)  {     try {      ((VendorTransactionBase)this.bill).BuildGetXml(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// Each Execute member runs one Bill action and returns nothing. None of them checks the Bill's
  /// state first, so the order of calls is left entirely to the caller.
  /// </summary>
  public void ExecuteOperationOne()  {     try {      bill.AddObject();    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecuteOperationTwo()  {     try {      bill.CloseSession();    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// The only execute-style member here that returns a value: the text comes from Config on Bill
  /// seen as Constants, and a QbException becomes InQBException.
  /// </summary>
  public String ProcessText(String value)  {     try {      return ((Constants)this.bill).Config(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// QueryDataExt is called through QbXmlRequestBase and its result, if any, is discarded.
  /// ReadEtaText and ReadIotaText call the same name on other static types to get text back.
  /// </summary>
  public void ExecuteOperationThree()  {     try {      ((QbXmlRequestBase)bill).QueryDataExt();    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecuteOperationFour(String value)  {     try {      this.bill.SendGet(value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecuteOperationFive()  {     try {      bill.EstablishSession();    } catch (QbException e) {      throw new InQBException(e);    }  }
  /// <summary>
  /// Passes both strings unchanged to SetCustomField in the order given; neither is checked for
  /// null or empty here.
  /// </summary>
  public void ExecuteOperationSix(String name, String value)  {     try {      this.bill.SetCustomField(name, value);    } catch (QbException e) {      throw new InQBException(e);    }  }
  public void ExecuteOperationSeven()  {     try {      bill.ModifyObject();    } catch (QbException e) {      throw new InQBException(e);    }  }
  
  /// <summary>
  /// Each Raise method is virtual, so a subclass can replace the forwarding. Each one checks the
  /// sink for null first, so a wrapper built with the default constructor forwards nothing.
  /// </summary>
  public virtual void RaiseItemUpdated(int code, String description) {
    if (events != null) {
      events.OnItemUpdated(code, description);
    }
  }
  /// <summary>
  /// accept is an array, so a handler that writes into it changes the same array the caller holds,
  /// and the caller can read the handler's answer after this returns. A null or empty array is
  /// passed on as is.
  /// </summary>
  public virtual void RaiseDataReceived(byte[] data, String subject, String issuer, String status, bool[] accept) {
    if (events != null) {
      events.OnDataReceived(data, subject, issuer, status, accept);
    }
  }
  public virtual void RaiseMessageReceived(String message) {
    if (events != null) {
      events.OnMessageReceived(message);
    }
  }
  public virtual void RaiseNoticeReceived(String message) {
    if (events != null) {
      events.OnNoticeReceived(message);
    }
  }
  public virtual void RaiseFieldChanged(int code, String description) {
    if (events != null) {
      events.OnFieldChanged(code, description);
    }
  }
}
}
