/*
 * Wraps one QbXml.Transactions.ItemGroup, built in the constructor with this instance passed as
 * both host arguments. Group-level get and set methods forward to that object. Per-line methods
 * index into the list returned by GetXText() and cast each entry to ItemLineMod, some casting
 * further to StandardLineItem, AddModField, OptionalField or ItemLineItem before the call. Setters
 * turn QbException into InQBException, while most getters let any exception reach the caller
 * unchanged. Dispose releases the item group and nulls the field, so any later call that
 * dereferences it throws a NullReferenceException.
 */
using System;
namespace nsoftware.InQB {
//A collection of LineItemGroup objects representing line items in the ItemGroup Transaction header section in QuickBooks.
internal class ELineItemGroups : QbXml.Transactions.ItemGroupHostBase, IDisposable {
 /// <summary>
 
 /// Creates a new ELineItemGroups instance.
 /// 
 /// </summary>
 /// 
 public ELineItemGroups() : this(null) { 
 }
 /// <summary>
 
 /// Creates a new ELineItemGroups instance and binds events.
 /// 
 /// </summary>
 /// 
 private QbXml.Transactions.ItemGroup itemGroup = null;
 /// <summary>
 /// Stays null when the parameterless constructor is used, and OnGroupChanged then drops the
 /// notification.
 /// </summary>
 private IELineItemGroupsEvents events = null;
 /// <summary>
 /// The sink is stored before the item group is created, so it is set even when setup fails. A
 /// QbException thrown during setup is swallowed. If it comes from the ItemGroup constructor,
 /// itemGroup stays null; if it comes from a later setter, the object exists but is only partly
 /// initialised.
 /// </summary>
 public ELineItemGroups(IELineItemGroupsEvents eventSink) {
  events = eventSink;
  try {
   this.itemGroup = new QbXml.Transactions.ItemGroup(this, this);
   // These calls give the same starting state as SetGroupName(""), SetGroupValue(""),
   // SetGroupTitle(""), SetGroupFlag("") and SetGroupAlias("") with empty strings, and
   // SetGroupIndex(0) with zero, because each uses the same item-group method as its public
   // setter.
   this.itemGroup.SetConnectionString("");
   this.itemGroup.SetMessageSetId("");
   this.itemGroup.SetGroupType(0);
   this.itemGroup.NotifyStatusText("");
   this.itemGroup.BuildGetXml("");
   this.itemGroup.SetUnitOfMeasure("");
  } 
  catch (QbXml.Transactions.QbException) {
  }
 }
 /// <summary>
 
 /// Disposes of this ELineItemGroups instance.
 /// 
 /// </summary>
 /// 
 public void Dispose() {
  // The null check makes Dispose repeatable: a second call finds the field null and does nothing.
  if (itemGroup != null) {
   itemGroup.Dispose();
   itemGroup = null;
  }
 }
 public string GetGroupName() {
  // Reads through GetItemGroupRefValue, while SetGroupName writes through SetConnectionString. The
  // value comes back only as far as the item group connects those two methods.
  string result = this.itemGroup.GetItemGroupRefValue();
  return result;
 }
 public void SetGroupName(string value) {
  try {
   this.itemGroup.SetConnectionString(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   // Callers see InQBException rather than the QbXml exception type. Only QbException is
   // converted.
   throw new InQBException(ex);
  }
 }
 public string GetGroupValue() {
  // Reads through QueryDataExt, while SetGroupValue writes through SetMessageSetId. Any exception
  // is not wrapped.
  return this.itemGroup.QueryDataExt();
 }
 public void SetGroupValue(string value) {
  try {
   this.itemGroup.SetMessageSetId(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetGroupIndex(int value) {
  try {
   this.itemGroup.SetGroupType(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public string GetGroupTitle() {
  // Reads through GetXPathText, the getter paired here with SetGroupTitle, which writes through
  // NotifyStatusText.
  return this.itemGroup.GetXPathText();
 }
 public void SetGroupTitle(string value) {
  try {
   this.itemGroup.NotifyStatusText(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 /// <summary>
 
 /// Removes the line item group at the given index.
 /// 
 /// </summary>
 /// <remarks>

 /// Removes the line item group at the given index.
 /// </remarks>
 public void RemoveItem(int index) {
  // The index is not checked here. Whatever the list's RemoveAt throws for a bad index reaches the
  // caller unwrapped, because there is no catch.
  itemGroup.GetXText().RemoveAt(index);
 }
 /// <summary>
 
 /// Adds a line item group.
 /// 
 /// </summary>
 /// <remarks>

 /// Adds a line item group.
 /// </remarks>
 public void AddItem() {
  // Adds a new, empty ItemLineMod. Every per-index accessor below casts its entry to ItemLineMod,
  // so the list must hold only such entries.
  itemGroup.GetXText().Add(new QbXml.Transactions.ItemLineMod());
 }
 /// <summary>
 
 /// The number of records in the LineItemGroup.
 /// 
 /// </summary>
 public int GetItemCount() {
  // Valid indices for the per-item methods run from 0 to this count minus one. With a count of 2,
  // only indices 0 and 1 work.
  int result = this.itemGroup.GetXText().Count;
  return result;
 }
 public string GetItemCaption(int index) {
  // The entry is cast to ItemLineMod and then viewed as OptionalField to reach GetOwner. An entry
  // of another type throws InvalidCastException, which is not wrapped.
  string result = ((QbXml.Transactions.OptionalField)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetOwner();
  return result;
 }
 public string GetItemDescription(int index) {
  // The description comes from IsModified on the StandardLineItem view. SetItemDescription does
  // not exist, so this value is read-only here.
  string result = ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).IsModified();
  return result;
 }
 /// <summary>
 /// Only QbException is caught. An out-of-range index or a failed cast escapes as its own exception
 /// type.
 /// </summary>
 public void SetItemCaption(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetRequiredVersion(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public int GetItemQuantity(int index) {
  // Quantity uses the BillableStatus pair for both reading and writing, so a value set through
  // SetItemQuantity is read back through the same property.
  int result = ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetBillableStatus();
  return result;
 }
 public void SetItemQuantity(int index,int value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetBillableStatus(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemUnit(int index) {
  // Reads through MarkModified on the StandardLineItem view, while SetItemUnit writes through
  // SetClassName on that view.
  return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).MarkModified();
 }
 public void SetItemUnit(int index,string value) {
  try {
   ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetClassName(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemCode(int index) {
  // Reads through GetOrdinal, while SetItemCode writes through SetOtherText, both on the
  // StandardLineItem view.
  return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetOrdinal();
 }
 public void SetItemCode(int index,string value) {
  try {
   ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetOtherText(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemAmount(int index) {
  // Amount goes through GetCost and SetCost on the same ItemLineMod view, so the string is read
  // back through the property it was written to.
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetCost();
 }
 public void SetItemAmount(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetCost(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemNote(int index) {
  // Note and tag cross over. GetItemNote reads GetCustomerRef and SetItemNote writes
  // SetCustomerName, while GetItemTag reads GetCustomerName and SetItemTag writes SetCustomerRef.
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetCustomerRef();
 }
 public void SetItemNote(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetCustomerName(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemTag(int index) {
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetCustomerName();
 }
 public void SetItemTag(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetCustomerRef(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemLabel(int index) {
  // Reads through OwnerHasName on the StandardLineItem view, while SetItemLabel writes through
  // SetModTag on that view.
  return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).OwnerHasName();
 }
 public void SetItemLabel(int index,string value) {
  try {
   ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetModTag(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemSku(int index) {
  return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).OwnerHasId();
 }
 public void SetItemSku(int index,string value) {
  try {
   ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetTypeName(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemBarcode(int index) {
  // Calls the same GetOwner as GetItemCaption and GetItemGroupKey, each through a different cast.
  // SetItemBarcode passes its value to GetFieldValue and ignores any result.
  return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetOwner();
 }
 public void SetItemBarcode(int index,string value) {
  try {
   ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetFieldValue(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemWeight(int index) {
  // Uses the AddModField view for both directions: it reads OwnerLacksValue and writes
  // SetValueText.
  return ((QbXml.Transactions.AddModField)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).OwnerLacksValue();
 }
 public void SetItemWeight(int index,string value) {
  try {
   ((QbXml.Transactions.AddModField)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetValueText(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public int GetItemIndex(int index) {
  // On the ItemLineMod view, OwnerHasKey yields an int. GetItemColor and GetItemOption resolve the
  // same name through ItemLineItem and StandardLineItem and get a string. Writing goes through
  // SetManuallyClosed.
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).OwnerHasKey();
 }
 public void SetItemIndex(int index,int value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetManuallyClosed(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemColor(int index) {
  // Reads through the ItemLineItem view, but SetItemColor writes through SetTypeName on the
  // ItemLineMod view.
  return ((QbXml.Transactions.ItemLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).OwnerHasKey();
 }
 public void SetItemColor(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetTypeName(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemSize(int index) {
  // Reads OwnerLacksValue on the ItemLineMod view, while SetItemSize writes SetModTag on that
  // view.
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).OwnerLacksValue();
 }
 public void SetItemSize(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetModTag(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemStyle(int index) {
  // Style reads GetFieldName and writes SetOverrideAccountName. Format, below, reads GetPresence
  // and writes SetOverrideAccountRef.
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetFieldName();
 }
 public void SetItemStyle(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetOverrideAccountName(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemFormat(int index) {
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetPresence();
 }
 public void SetItemFormat(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetOverrideAccountRef(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 /// <summary>
 /// Prefix and suffix are set-only. They write SetPriceLevelRef and SetPriceLevelName, and no
 /// getter reads them back here.
 /// </summary>
 public void SetItemPrefix(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetPriceLevelRef(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public void SetItemSuffix(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetPriceLevelName(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemOption(int index) {
  return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).OwnerHasKey();
 }
 public void SetItemOption(int index,string value) {
  try {
   ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetEntityTypeName(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemGroupKey(int index) {
  // Reads GetOwner on the ItemLineMod view, while SetItemGroupKey writes SetRate. Rank, below,
  // pairs OwnerHasId with SetRatePercent.
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetOwner();
 }
 public void SetItemGroupKey(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetRate(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemRank(int index) {
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).OwnerHasId();
 }
 public void SetItemRank(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetRatePercent(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemPriority(int index) {
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).OwnerHasName();
 }
 public void SetItemPriority(int index,string value) {
  // Like SetItemBarcode, the value goes to GetFieldValue, here on the ItemLineMod view rather than
  // StandardLineItem.
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).GetFieldValue(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemLevel(int index) {
  // Reads IsForced, while SetItemLevel writes SetTagPath.
  return ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).IsForced();
 }
 public void SetItemLevel(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetTagPath(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemStatus(int index) {
  // Reads MarkForced on the StandardLineItem view, but SetItemStatus writes SetExtraTag on the
  // ItemLineMod view.
  return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).MarkForced();
 }
 public void SetItemStatus(int index,string value) {
  try {
   ((QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetExtraTag(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public string GetItemOwner(int index) {
  // Owner uses OwnerLacksValue and SetValueText on the StandardLineItem view. GetItemWeight uses
  // the same pair on AddModField.
  return ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).OwnerLacksValue();
 }
 public void SetItemOwner(int index,string value) {
  try {
   ((QbXml.Transactions.StandardLineItem)(QbXml.Transactions.ItemLineMod)this.itemGroup.GetXText()[index]).SetValueText(value);
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public void CreateGroup(string value) {
  try {
   // Passes the value to SetQbxmlVersion on the item group and adds no line entries.
   this.itemGroup.SetQbxmlVersion(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetGroupFlag(string value) {
  try {
   // Uses the same BuildGetXml call the constructor makes with an empty string.
   this.itemGroup.BuildGetXml(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public string GetGroupAlias() {
  // Reads through GetXElement, while SetGroupAlias writes through SetUnitOfMeasure.
  return this.itemGroup.GetXElement();
 }
 public void SetGroupAlias(string value) {
  try {
   this.itemGroup.SetUnitOfMeasure(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public string GetGroupTag() {
  // Unlike the other getters, this one wraps a QbException from GetCompanyFileName in
  // InQBException.
  try {
   return itemGroup.GetCompanyFileName();
  }
  catch (QbXml.Transactions.QbException ex) {
    throw new InQBException(ex);
  }
 }
 public void SetGroupTag(string value) {
  try {
   // Passes the string to ParseXml on the item group. A QbException raised while it is handled
   // reaches the caller as InQBException.
   this.itemGroup.ParseXml(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 /// <summary>
 /// Virtual, so a subclass can replace the relay. Without a sink, the code and text are dropped.
 /// </summary>
 public virtual void OnGroupChanged(int code, string text) {
  if (events != null) {
   events.FireGroupChanged(code, text);
  }
 }
}
}
