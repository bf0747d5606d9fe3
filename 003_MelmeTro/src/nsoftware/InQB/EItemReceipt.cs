/*
 * Exposes an item-receipt record as flat get/set methods backed by one ItemReceipt held in field.
 * Header values are read and written by calls on field, often after casting it to a base type such
 * as VendorTransactionBase, TransactionWithLines, QbConnection or TransactionQuery, so that the
 * member declared on that type is the one reached. Two editable indexed collections hang off
 * field, ExpenseLine entries and StandardLineItem entries, plus a read-only list of
 * LinkedTransaction entries read as tax lines. Setters and action methods turn QbException into
 * InQBException, while plain getters let exceptions through unchanged. Dispose nulls field, after
 * which every method except the On* callbacks throws NullReferenceException.
 */
using System;
using System.Data;
using System.Data.Common;
using QbXml.Transactions;

namespace nsoftware.InQB {
	/// <summary>
	/// Derives from ItemReceiptBase and implements IComponentHost and IChargeSettings itself, and
	/// the same instance is passed to ItemReceipt for both constructor arguments.
	/// </summary>
	public class EItemReceipt : ItemReceiptBase, IComponentHost, IChargeSettings, IDisposable {
		/// <summary>
		/// Chains to the listener constructor with null, so every On* callback becomes a no-op for
		/// instances built this way.
		/// </summary>
		public EItemReceipt() : this(null) {}

		/// <summary>
		/// The wrapped receipt. It is null after Dispose, and no accessor checks it before
		/// dereferencing it.
		/// </summary>
		private ItemReceipt field;

		/// <summary>
		/// Optional listener. Each On* method tests it for null before forwarding.
		/// </summary>
		private IEItemReceiptEvents myEvents = null;
		public EItemReceipt(IEItemReceiptEvents eventObj) {
			myEvents = eventObj;
			try {
				// this is passed for both arguments. SetCurrentValues must run after this
				// assignment because it dereferences field.
				field = new ItemReceipt(this, this);
				SetCurrentValues();
			}
			catch (QbException ex) {}
		}
	
		/// <summary>
		/// Hides any base SetCurrentValues via new and resets values to empty strings, false and
		/// zero. Several names are called again through different base-type casts. Each cast
		/// reaches the member declared on that type, so these calls are not duplicates when a
		/// derived type hides the member.
		/// </summary>
		private new void SetCurrentValues() {
			field.SetMessageSetId("");
			((VendorTransactionBase)field).SetConnectionString("");
			field.SetIncludeLinkedTxns(false);
			field.SetConnectionString("");
			((TransactionWithLines)field).SetMessageSetId("");
			((QbConnection)field).SetConnectionString("");
			field.SetRequestMode(0);
			((TransactionWithLines)field).BuildGetXml("");
			((TransactionWithLines)field).SetConnectionString("");
			field.NotifyStatusText("");
			field.BuildGetXml("");
		}
        
		/// <summary>
		/// Can be called more than once: after the first call field is null, so the check skips a
		/// second Dispose on the same ItemReceipt.
		/// </summary>
		public void Dispose() {
			if (field != null) {
				field.Dispose();
				field  = null;
			}
		}

		/// <summary>
		/// Getters forward to field with no try/catch, so a QbException raised inside field reaches
		/// the caller unwrapped, unlike in the setters.
		/// </summary>
		public string GetTxnId() {
			return field.GetXElement();
		}

		public string GetTxnDate() {
			return field.QueryDataExt();
		}

		/// <summary>
		/// Converts QbException to InQBException, the same pattern every setter and action below
		/// uses. Other exception types, such as a bad cast or a bad index, are not caught.
		/// </summary>
		public void SetTxnId(string valueOfTxnID) {
			try {
				field.SetMessageSetId(valueOfTxnID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Reads through the VendorTransactionBase cast, where IsIncludeLinkedTxns returns a
		/// string. The same name on other types returns a bool or a list elsewhere in this class.
		/// </summary>
		public string GetRefNumber() {
			string result = ((VendorTransactionBase)field).IsIncludeLinkedTxns();
			return result;
		}

		/// <summary>
		/// Writes through the same VendorTransactionBase cast, reaching the SetConnectionString
		/// declared there rather than any hiding member on ItemReceipt.
		/// </summary>
		public void SetRefNumber(string valueOfTimeCreated) {
			try {
				((VendorTransactionBase)field).SetConnectionString(valueOfTimeCreated);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// The expense-line list is reached by casting field to TransactionLineBase, where
		/// IsIncludeLinkedTxns returns a list. index is not checked here, so out-of-range handling
		/// is left to that list.
		/// </summary>
		public void RemoveLine(int index) {
			((TransactionLineBase)field).IsIncludeLinkedTxns().RemoveAt(index);
		}

		public void ClearLines() {
			((TransactionLineBase)field).IsIncludeLinkedTxns().Clear();
		}

		/// <summary>
		/// Adds a blank ExpenseLine. Every Line accessor casts entries to ExpenseLine, so an entry
		/// of any other type in this list throws InvalidCastException there.
		/// </summary>
		public void AddLine() {
			((TransactionLineBase)field).IsIncludeLinkedTxns().Add(new ExpenseLine());
		}

		/// <summary>
		/// Valid indexes for the Line accessors run from 0 to this count minus one. For example,
		/// with 3 lines the valid indexes are 0, 1 and 2.
		/// </summary>
		public int GetLineCount() {
			return ((TransactionLineBase)field).IsIncludeLinkedTxns().Count;
		}

		/// <summary>
		/// Each Line accessor fetches the list and casts the entry afresh on every call, so no line
		/// reference is held between calls.
		/// </summary>
		public string GetLineMemo(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).OwnerHasKey();
		}
        
		public void SetLineMemo(int index, string valueOfTxnLineID) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).SetTypeName(valueOfTxnLineID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineName(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).OwnerLacksValue();
		}
        
		public void SetLineName(int index, string valueOfItemListID) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).SetModTag(valueOfItemListID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineCode(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).GetOrdinal();
		}
        
		public void SetLineCode(int index, string valueOfItemFullName) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).SetEntityTypeName(valueOfItemFullName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Quantity is int-valued on both the get and the set side, unlike the other Line
		/// properties, which are strings.
		/// </summary>
		public int GetLineQuantity(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).GetFieldName();
		}
        
		/// <summary>
		/// The int is passed to BuildAt on the line.
		/// </summary>
		public void SetLineQuantity(int index, int valueOfInventorySiteRefListID) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).BuildAt(valueOfInventorySiteRefListID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineClass(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).IsForced();
		}
        
		public void SetLineClass(int index, string valueOfInventorySiteRefFullName) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).SetRequiredVersion(valueOfInventorySiteRefFullName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineAccount(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).GetPresence();
		}
        
		public void SetLineAccount(int index, string valueOfInventorySiteLocationRefListID) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).SetExtraTag(valueOfInventorySiteLocationRefListID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineAmount(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).IsModified();
		}
        
		public void SetLineAmount(int index, string valueOfInventorySiteLocationRefFullName) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).SetOtherText(valueOfInventorySiteLocationRefFullName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineReference(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).MarkForced();
		}
        
		public void SetLineReference(int index, string valueOfSerialNumber) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).SetCustomerName(valueOfSerialNumber);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Casts the ExpenseLine up to AddModField before calling OwnerLacksValue. GetLineName
		/// calls OwnerLacksValue on ExpenseLine directly, so the two can reach different members if
		/// ExpenseLine hides it.
		/// </summary>
		public string GetLineDate(int index) {
            string result = ((AddModField)((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index])).OwnerLacksValue();
			return result;
		}
        
		/// <summary>
		/// Calls SetValueText through the AddModField cast. SetLineUnit calls SetValueText on
		/// ExpenseLine directly, so the two write the same target only when no hiding member exists
		/// between the types.
		/// </summary>
		public void SetLineDate(int index, string valueOfLotNumber) {
			try {
                ((AddModField)((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index])).SetValueText(valueOfLotNumber);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineUnit(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).MarkModified();
		}
        
		public void SetLineUnit(int index, string valueOfDesc) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).SetValueText(valueOfDesc);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLineTax(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).GetSalesTaxCode();
		}
        
		public void SetLineTax(int index, string valueOfQuantity) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).SetTagPath(valueOfQuantity);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetLinePrice(int index) {
            return ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).GetTaxCodeName();
		}
        
		public void SetLinePrice(int index, string valueOfCost) {
			try {
                ((ExpenseLine)((TransactionLineBase)field).IsIncludeLinkedTxns()[index]).SetSalesTaxCodeId(valueOfCost);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Reads through TransactionQuery, where IsIncludeLinkedTxns yields a bool.
		/// </summary>
		public bool GetPrinted() {
			bool result = ((TransactionQuery)field).IsIncludeLinkedTxns();
			return result;
		}

		/// <summary>
		/// Calls SetIncludeLinkedTxns on the uncast field with a bool, the same member
		/// SetCurrentValues resets to false at construction.
		/// </summary>
		public void SetPrinted(bool valueOfIncludeRetElementAll) {
			try {
				field.SetIncludeLinkedTxns(valueOfIncludeRetElementAll);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Split methods work on the list returned by GetLineItems() on the uncast field, and each
		/// entry is cast to StandardLineItem.
		/// </summary>
		public void RemoveSplit(int index) {
			field.GetLineItems().RemoveAt(index);
		}

		public void ClearSplits() {
			field.GetLineItems().Clear();
		}

		/// <summary>
		/// Adds a blank StandardLineItem. Every Split accessor casts entries to that type, so an
		/// entry of any other type throws InvalidCastException.
		/// </summary>
		public void AddSplit() {
			field.GetLineItems().Add(new StandardLineItem());
		}

		public int GetSplitCount() {
			return field.GetLineItems().Count;
		}

		/// <summary>
		/// Goes through the AddModField cast. GetSplitPercent calls OwnerLacksValue on
		/// StandardLineItem directly, so the two differ only if a hiding member lies between the
		/// types.
		/// </summary>
		public string GetSplitMemo(int index) {
            return ((AddModField)((StandardLineItem)field.GetLineItems()[index])).OwnerLacksValue();
		}
        
		public void SetSplitMemo(int index, string valueOfTxnLineID) {
			try {
                ((AddModField)((StandardLineItem)field.GetLineItems()[index])).SetValueText(valueOfTxnLineID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Uses the same pattern with OptionalField: GetSplitCategory calls GetOwner through the
		/// base cast and GetSplitLabel calls it directly.
		/// </summary>
		public string GetSplitCategory(int index) {
            string result = ((OptionalField)((StandardLineItem)field.GetLineItems()[index])).GetOwner();
			return result;
		}
        
		/// <summary>
		/// The value is passed to GetFieldValue, which serves as the write call for this property,
		/// again through the OptionalField cast.
		/// </summary>
		public void SetSplitCategory(int index, string valueOfOwnerID) {
			try {
                ((OptionalField)((StandardLineItem)field.GetLineItems()[index])).GetFieldValue(valueOfOwnerID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitLabel(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).GetOwner();
		}
        
		public void SetSplitLabel(int index, string valueOfOwnerID) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).GetFieldValue(valueOfOwnerID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitPayee(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).OwnerHasId();
		}
        
		public void SetSplitPayee(int index, string valueOfDataExtName) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetTypeName(valueOfDataExtName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitDescription(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).OwnerHasName();
		}
        
		public void SetSplitDescription(int index, string valueOfDataExtType) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetModTag(valueOfDataExtType);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitNote(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).OwnerHasKey();
		}
        
		public void SetSplitNote(int index, string valueOfDataExtValue) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetEntityTypeName(valueOfDataExtValue);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitPercent(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).OwnerLacksValue();
		}
        
		public void SetSplitPercent(int index, string valueOfTxnLineID) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetValueText(valueOfTxnLineID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitBalance(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).GetCost();
		}
        
		public void SetSplitBalance(int index, string valueOfIDKey) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetCost(valueOfIDKey);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitStatus(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).IsModified();
		}
        
		public void SetSplitStatus(int index, string valueOfIDValue) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetRequiredVersion(valueOfIDValue);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitTerm(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).GetCustomerName();
		}
        
		public void SetSplitTerm(int index, string valueOfL1Index) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetCustomerRef(valueOfL1Index);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitRate(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).GetCustomerRef();
		}
        
		public void SetSplitRate(int index, string valueOfL2Index) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetCustomerName(valueOfL2Index);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitOwner(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).GetOrdinal();
		}
        
		public void SetSplitOwner(int index, string valueOfListID) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetOtherText(valueOfListID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitSource(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).MarkModified();
		}
        
		public void SetSplitSource(int index, string valueOfFullName) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetClassName(valueOfFullName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitTarget(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).MarkForced();
		}
        
		public void SetSplitTarget(int index, string valueOfIndex) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetExtraTag(valueOfIndex);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitCurrency(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).IsForced();
		}
        
		public void SetSplitCurrency(int index, string valueOfID) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetTagPath(valueOfID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Order is int-valued, read through GetBillableStatus and written through
		/// SetBillableStatus.
		/// </summary>
		public int GetSplitOrder(int index) {
            int result = ((StandardLineItem)field.GetLineItems()[index]).GetBillableStatus();
			return result;
		}
        
		public void SetSplitOrder(int index, int valueOfLevel) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetBillableStatus(valueOfLevel);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitTotal(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).GetPresence();
		}
        
		public void SetSplitTotal(int index, string valueOfType) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetOverrideAccountRef(valueOfType);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitWeight(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).GetFieldName();
		}
        
		public void SetSplitWeight(int index, string valueOfFormat) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetOverrideAccountName(valueOfFormat);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitLimit(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).GetItemGroupRef();
		}
        
		public void SetSplitLimit(int index, string valueOfIsNull) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetItemGroupName(valueOfIsNull);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSplitNumber(int index) {
            return ((StandardLineItem)field.GetLineItems()[index]).GetItemGroupName();
		}
        
		public void SetSplitNumber(int index, string valueOfDataExtValue) {
			try {
                ((StandardLineItem)field.GetLineItems()[index]).SetItemGroupRef(valueOfDataExtValue);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// On the uncast field, IsIncludeLinkedTxns returns a list. This tax-line collection has no
		/// add, remove, clear or set methods in this class.
		/// </summary>
		public int GetTaxLineCount() {
			return field.IsIncludeLinkedTxns().Count;
		}

		public string GetTaxLineName(int index) {
            // Each entry is cast to LinkedTransaction, so an entry of any other type throws
            // InvalidCastException here.
            string result = ((LinkedTransaction)field.IsIncludeLinkedTxns()[index]).MarkForced();
			return result;
		}

		public string GetTaxLineRate(int index) {
            return ((LinkedTransaction)field.IsIncludeLinkedTxns()[index]).GetOrdinal();
		}

		public string GetTaxLineAmount(int index) {
            return ((LinkedTransaction)field.IsIncludeLinkedTxns()[index]).IsModified();
		}

		public string GetTaxLineCode(int index) {
            return ((LinkedTransaction)field.IsIncludeLinkedTxns()[index]).MarkModified();
		}

		public string GetTaxLineType(int index) {
            return ((LinkedTransaction)field.IsIncludeLinkedTxns()[index]).OwnerHasKey();
		}

		public string GetTaxLineLabel(int index) {
            return ((LinkedTransaction)field.IsIncludeLinkedTxns()[index]).OwnerLacksValue();
		}

		public void SetTxnMemo(string valueOfTimeCreated) {
			try {
				field.SetConnectionString(valueOfTimeCreated);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Note is read through the TransactionWithLines cast, reaching the members declared on
		/// that type rather than those on ItemReceipt.
		/// </summary>
		public string GetNote() {
			return ((TransactionWithLines)field).GetXPathText();
		}

		/// <summary>
		/// Writes through the TransactionWithLines cast. SetCurrentValues resets this same member
		/// to an empty string at construction.
		/// </summary>
		public void SetNote(string valueOfExternalGUID) {
			try {
                ((TransactionWithLines)field).SetMessageSetId(valueOfExternalGUID);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Writes through the QbConnection cast. SetCurrentValues also resets this member to an
		/// empty string.
		/// </summary>
		public void SetFootnote(string valueOfTimeModified) {
			try {
				((QbConnection)field).SetConnectionString(valueOfTimeModified);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetExternalId() {
			return field.GetMessageSetId();
		}

		public string GetCustomField() {
			return field.GetConnectionMode();
		}

		/// <summary>
		/// Hands the string to ProcessXmlResponse on field rather than to a plain property setter.
		/// </summary>
		public void SetCustomField(string valueOfOuterXML) {
			try {
				field.ProcessXmlResponse(valueOfOuterXML);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetFootnote() {
			return ((QbConnection)field).GetQbxmlVersion();
		}

		public void SetExtraField(string valueOfXMLStream) {
			try {
				field.SetQbxmlVersion(valueOfXMLStream);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// IsIncludeLinkedTxns returns a string through the TransactionWithLines cast.
		/// </summary>
		public string GetAlias() {
			return ((TransactionWithLines)field).IsIncludeLinkedTxns();
		}

		public string GetSecondaryNote() {
			return ((TransactionWithLines)field).GetXChildCount();
		}

		public void SetAlias(string valueOfCustomAttrName) {
			try {
                ((TransactionWithLines)field).BuildGetXml(valueOfCustomAttrName);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetHint() {
			return ((TransactionWithLines)field).QueryDataExt();
		}

		public void SetHint(string valueOfCustomAttrValue) {
			try {
                ((TransactionWithLines)field).SetConnectionString(valueOfCustomAttrValue);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetTag() {
			return field.GetXChildCount();
		}

		public void SetTag(string valueOfKeywords) {
			try {
				field.NotifyStatusText(valueOfKeywords);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public string GetSource() {
			return field.GetXPathText();
		}

		public void SetSource(string valueOfTitle) {
			try {
				field.BuildGetXml(valueOfTitle);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// The action methods map onto field as follows: Submit calls AddObject, Load calls
		/// CloseSession, Commit calls EstablishSession and Save calls ModifyObject.
		/// </summary>
		public void Submit() {
			try {
				field.AddObject();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public void Load() {
			try {
				field.CloseSession();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// The return sits inside the try, so a QbException from Config reaches the caller as
		/// InQBException.
		/// </summary>
		public string Lookup(string arg) {
			try {
				return ((Constants)field).Config(arg);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// QueryDataExt is called through the QbXmlRequestBase cast only for its side effect. Its
		/// return value is dropped, so Validate reports a problem only by throwing.
		/// </summary>
		public void Validate() {
			try {
				((QbXmlRequestBase)field).QueryDataExt();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public void SetFilter(string inQBObjectXML) {
			try {
				field.SendGet(inQBObjectXML);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public void Commit() {
			try {
				field.EstablishSession();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		/// <summary>
		/// Passes the name and value as a pair to SetCustomField on field. This is separate from
		/// this class's own SetCustomField, which goes to ProcessXmlResponse.
		/// </summary>
		public void Link(string dataExtName, string dataExtValue) {
			try {
				field.SetCustomField(dataExtName, dataExtValue);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}

		public void Save() {
			try {
				field.ModifyObject();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// The callbacks are virtual so a subclass can handle them. The base versions forward to
		/// myEvents when a listener was supplied and otherwise do nothing.
		/// </summary>
		public virtual void OnLineChanged(int statusCode, string description) {
			if (myEvents != null) {   				myEvents.OnLineChanged(statusCode, description);   			}
		}

		/// <summary>
		/// result is an array, so the listener can set its elements and the code that raised
		/// OnDataReceived sees those values afterwards.
		/// </summary>
		public virtual void OnDataReceived(byte[] xMLResponse, string statusCode, string statusMessage, string statusSeverity, bool[] result) {
			if (myEvents != null) {   				myEvents.OnDataReceived(xMLResponse, statusCode, statusMessage, statusSeverity, result);   			}
		}

		public virtual void OnMessage(string requestXML) {
			if (myEvents != null) {   				myEvents.OnMessage(requestXML);   			}
		}

		public virtual void OnWarning(string responseXML) {
			if (myEvents != null) {   				myEvents.OnWarning(responseXML);   			}
		}

		public virtual void OnProgress(int statusCode, string message) {
			if (myEvents != null) {   				myEvents.OnProgress(statusCode, message);   			}
		}

   	}
}
