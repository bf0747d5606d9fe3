/*
 * Wraps one QbXml.Transactions.QueryRequestBuilder, created in the constructor with this instance
 * passed as both host arguments. Option setters write builder settings, and filter setters write
 * fields of the object returned by GetCriteria(). Result readers use GetResults() and
 * GetRemainingCount(). Connection-string and session calls go through a cast to QbConnection.
 * Setters and actions convert QbException to InQBException, plain getters do not, and the On...
 * methods relay notifications to an optional event sink.
 */
using System;
namespace nsoftware.InQB {
//A general-purpose search object.
public class EObjSearch : QbXml.Transactions.SearchHostBase, QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, IDisposable {
 /// <summary>
 
 /// Creates a new EObjSearch instance.
 /// 
 /// </summary>
 /// 
 public EObjSearch() : this(null) { 
 }
 /// <summary>
 
 /// Creates a new EObjSearch instance and binds events.
 /// 
 /// </summary>
 /// 
 private QbXml.Transactions.QueryRequestBuilder search = null;
 /// <summary>
 /// Null when the parameterless constructor is used, and each On... method then does nothing.
 /// </summary>
 private IEObjSearchEvents events = null;
 /// <summary>
 /// Defaults match SetCaseSensitive(true), SetWholeWord(false), SetIncludeHidden(true),
 /// SetMaxResults(0), SetSearchText(""), SetStartIndex(0) and SetSearchFolder(""). Request mode 0
 /// and RetrieveNamesOnly false have no public setter in this class. A QbException during setup is
 /// swallowed, which can leave search null or partly configured.
 /// </summary>
 public EObjSearch(IEObjSearchEvents eventSink) {
  events = eventSink;
  try {
   this.search = new QbXml.Transactions.QueryRequestBuilder(this, this);
   this.search.SetLineItemsEnabled(true);
   this.search.SetIncludeLinkedTxns(false);
   this.search.SetIterateResults(true);
   this.search.SetMaxReturned(0);
   ((QbXml.Transactions.QbConnection)this.search).SetConnectionString("");
   this.search.SetRequestMode(0);
   this.search.SetQueryType(0);
   this.search.SetRetrieveNamesOnly(false);
   this.search.SetElementName("");
  } 
  catch (QbXml.Transactions.QbException) {
  }
 }
 /// <summary>
 
 /// Disposes of this EObjSearch instance.
 /// 
 /// </summary>
 /// 
 public void Dispose() {
  // The null check makes a second Dispose a no-op. Later calls that use search throw
  // NullReferenceException.
  if (search != null) {
   search.Dispose();
   search = null;
  }
 }
 public void SetCaseSensitive(bool value) {
  try {
   this.search.SetLineItemsEnabled(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetWholeWord(bool value) {
  try {
   this.search.SetIncludeLinkedTxns(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public bool GetMatchAll() {
  // Returns the bool from the builder's ResetMessageSetId, without wrapping any exception.
  return this.search.ResetMessageSetId();
 }
 public void SetIncludeHidden(bool value) {
  try {
   this.search.SetIterateResults(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetMaxResults(int value) {
  try {
   this.search.SetMaxReturned(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetSearchText(string value) {
  try {
   ((QbXml.Transactions.QbConnection)this.search).SetConnectionString(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public string GetResultText() {
  // Reads GetQbxmlVersion, the value SetSearchPath writes through SetQbxmlVersion.
  return this.search.GetQbxmlVersion();
 }
 public void SetSearchPath(string value) {
  try {
   this.search.SetQbxmlVersion(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetStartIndex(int value) {
  try {
   // SetStartIndex writes the builder's query type, the same setting the constructor sets to 0.
   this.search.SetQueryType(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public int GetResultCount() {
  // Comes from GetRemainingCount, which is separate from GetSearchItemCount's count of the
  // GetResults() list.
  int result = this.search.GetRemainingCount();
  return result;
 }
 /// <summary>
 
 /// Returns the number of search records.
 /// 
 /// </summary>
 /// 
 /// <remarks>
 
 /// Returns the number of search records.
 /// 
 /// </remarks>
 public int GetSearchItemCount() {
  // Valid indices for GetResultName run from 0 to this count minus one.
  int result = this.search.GetResults().Count;
  return result;
 }
 public string GetResultName(int index) {
  // Each result entry is cast to NameTriple. Another entry type or a bad index throws an unwrapped
  // exception.
  string result = ((QbXml.Transactions.NameTriple)this.search.GetResults()[index]).GetPrimaryText();
  return result;
 }
 public void SetFilterName(string value) {
  try {
   // Each filter setter calls GetCriteria() again and sets one field, and this class enforces no
   // order among the filter calls.
   this.search.GetCriteria().SetFilterName(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterPath(string value) {
  try {
   this.search.GetCriteria().SetFilterPath(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void RemoveFilterAt(int value) {
  try {
   // Takes a position in the criteria rather than a filter value. How an invalid position is
   // handled is up to the criteria object.
   this.search.GetCriteria().RemoveFilterAt(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterLimit(int value) {
  try {
   this.search.GetCriteria().SetFilterLimit(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterOwner(string value) {
  try {
   this.search.GetCriteria().SetFilterOwner(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterType(string value) {
  try {
   this.search.GetCriteria().SetFilterType(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterWidth(int value) {
  try {
   this.search.GetCriteria().SetFilterWidth(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterPattern(string value) {
  try {
   this.search.GetCriteria().SetFilterPattern(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterTitle(string value) {
  try {
   this.search.GetCriteria().SetFilterTitle(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterCategory(string value) {
  try {
   this.search.GetCriteria().SetFilterCategory(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterTag(string value) {
  try {
   this.search.GetCriteria().SetFilterTag(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterKey(string value) {
  try {
   this.search.GetCriteria().SetFilterKey(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterScope(string value) {
  try {
   this.search.GetCriteria().SetFilterScope(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterOrder(string value) {
  try {
   this.search.GetCriteria().SetFilterOrder(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterDepth(int value) {
  try {
   this.search.GetCriteria().SetFilterDepth(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterFormat(string value) {
  try {
   search.GetCriteria().SetFilterFormat(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterMode(string value) {
  try {
   this.search.GetCriteria().SetFilterMode(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterValue(string value) {
  try {
   this.search.GetCriteria().SetFilterValue(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterFlag(string value) {
  try {
   this.search.GetCriteria().SetFilterFlag(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterLabel(string value) {
  try {
   this.search.GetCriteria().SetFilterLabel(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterSource(string value) {
  try {
   this.search.GetCriteria().SetFilterSource(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterGroup(string value) {
  try {
   this.search.GetCriteria().SetFilterGroup(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterNote(string value) {
  try {
   this.search.GetCriteria().SetFilterNote(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterColor(string value) {
  try {
   this.search.GetCriteria().SetFilterColor(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetFilterSize(string value) {
  try {
   this.search.GetCriteria().SetFilterSize(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void SetSearchFolder(string value) {
  try {
   // The search folder is stored as the builder's element name, which starts out as "".
   this.search.SetElementName(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void StartSearch() {
  try {
   ((QbXml.Transactions.QbConnection)search).CloseSession();
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public string ExecuteSearch(string value) {
  try {
   // Returns the string produced by the builder's Config for the given value, and wraps a
   // QbException.
   return this.search.Config(value);
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void ResetSearch() {
  try {
   // ResetSearch calls IterateSearch, while StopSearch calls RunSearch.
   search.IterateSearch();
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void ClearSearch() {
  try {
   ((QbXml.Transactions.QbConnection)search).EstablishSession();
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public void StopSearch() {
  try {
   search.RunSearch();
  }
  catch (QbXml.Transactions.QbException ex) {
   throw new InQBException(ex);
  }
 }
 public virtual void OnItemFound(int code, string text) {
  if (events != null) {
   events.FireItemFound(code, text);
  }
 }
 /// <summary>
 /// The sink gets the same data and flags array objects, so changes it makes to their elements are
 /// visible to whoever called OnDataReceived.
 /// </summary>
 public virtual void OnDataReceived(byte[] data, string key, string value, string extra, bool[] flags) {
  if (events != null) {
   events.FireDataReceived(data, key, value, extra, flags);
  }
 }
 public virtual void OnStatusChanged(string text) {
  if (events != null) {
   events.FireStatusChanged(text);
  }
 }
 public virtual void OnErrorRaised(string text) {
  if (events != null) {
   events.FireErrorRaised(text);
  }
 }
 /// <summary>
 /// Like the other relays, this is virtual and forwards only when a sink was given to the
 /// constructor.
 /// </summary>
 public virtual void OnProgressChanged(int code, string text) {
  if (events != null) {
   events.FireProgressChanged(code, text);
  }
 }
}
}
