/*
 * Exposes a credit-card charge as a flat set of get/set accessors and operations, and every call
 * is delegated to one private CreditCardCharge object. Two indexed collections are reachable:
 * items held as ExpenseLine objects, via the TransactionLineBase view of that object, and records
 * held as StandardLineItem objects, via GetLineItems. Each Set method and each operation after the
 * property accessors rethrows a QbException as an InQBException, while getters and the add, remove
 * and clear methods let exceptions pass unchanged. The virtual On methods forward their arguments
 * to an optional event sink. Every accessor reads the shared charge field, so all of them need the
 * object not yet disposed.
 */
namespace nsoftware.InQB {
	using System; 
	using System.ComponentModel; 
	using System.Linq; 
	using QbXml.Transactions; 
	/// <summary>
	/// Its two fields are the wrapped charge and the sink, and every accessor and operation here
	/// reads or writes through the wrapped charge.
	/// </summary>
	public class ECCCharge : CreditCardChargeComponentBase, IComponentHost, IChargeSettings, IDisposable {
		/// <summary>Creates a new instance of ECCCharge.</summary>
		public ECCCharge() : this(null) {}
		/// <summary>
		/// Created once in the constructor and set to null by Dispose; accessors dereference it
		/// without a null check, so any call after Dispose throws NullReferenceException.
		/// </summary>
		private CreditCardCharge charge = null; 
		/// <summary>
		/// Null when built with the parameterless constructor; each On method checks it and drops
		/// the event when it is null.
		/// </summary>
		private IECCChargeEvents eventSink = null; 
		/// <summary>Creates a new instance of ECCCharge with the specified event sink.</summary>
		/// <param name='eventSink'>
		/// An object that implements the IECCChargeEvents 
		/// or derived interface, and will receive events from this ECCCharge instance.</param>
		public ECCCharge(IECCChargeEvents eventSink) {
			// Stored before the charge is created, so a callback raised while the wrapped object
			// is being built or initialised already finds the sink.
			this.eventSink = eventSink;
			// A QbException from any step below is caught and discarded, so construction does not
			// fail for that reason; the remaining steps are skipped, and if the CreditCardCharge
			// constructor itself throws, charge stays null.
			try {
				charge = new CreditCardCharge(this,this);
				// Each call below pushes an empty string through the member that a setter in this
				// class later uses, so those properties start empty: NotifyStatusText for SetBody,
				// BuildGetXml for SetHeader, SetMessageSetId for SetSecondaryText and
				// SetPrimaryText, and SetConnectionString for SetTertiaryText, SetQuaternaryText
				// and SetNoteText.
				charge.NotifyStatusText("");
				charge.BuildGetXml("");
				((TransactionWithLines)charge).SetMessageSetId("");
				// A call through a base-class cast reaches the same override when the member is
				// virtual, and the base's own member when CreditCardCharge hides it, so the cast
				// and uncast calls in this sequence can reach different members.
				charge.SetMessageSetId("");
				charge.SetConnectionString("");
				((QbConnection)charge).SetConnectionString("");
				// SetRequestMode has no matching setter in this wrapper, and 0 is the only value
				// this class passes to it.
				charge.SetRequestMode(0);
				((TransactionWithLines)charge).BuildGetXml("");
				((TransactionWithLines)charge).SetConnectionString("");
			}
			catch (QbException) {
			}
		}

		/// <summary>Shuts down the object, releasing all resources.</summary>
		public void Dispose() {
			// Clearing the field after disposing makes a second Dispose call do nothing instead of
			// disposing the charge twice.
			if (charge != null) { charge.Dispose(); charge = null; };
		}

		/* property accessors */
		public string GetBody() {return charge.GetXChildCount(); }
		/// <summary>
		/// The value goes to the member the constructor initialised with an empty string; a
		/// QbException is rethrown wrapped in InQBException, with the original passed in, as in
		/// every setter below.
		/// </summary>
		public void SetBody(string value) {
			try {
				charge.NotifyStatusText(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// The uncast GetXPathText read here and the TransactionWithLines-cast read in
		/// GetPrimaryText are resolved by static type, so they reach different members if
		/// CreditCardCharge hides that method.
		/// </summary>
		public string GetHeader() {return charge.GetXPathText(); }
		public void SetHeader(string value) {
			try {
				charge.BuildGetXml(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// Read-only, because no matching setter exists; the value comes straight from GetXElement
		/// on the wrapped charge.
		/// </summary>
		public string GetUrl() {return charge.GetXElement(); }
		/// <param name='expenseLineDetailIdx'>The index of the item to be removed.</param>
		public void RemoveItemAt(int expenseLineDetailIdx) {
			((TransactionLineBase)charge).IsIncludeLinkedTxns().RemoveAt(expenseLineDetailIdx);
		}

		/// <summary>
		/// Empties the collection that RemoveItemAt, AddItem and the item accessors index into, so
		/// any index a caller still holds no longer points at an item.
		/// </summary>
		public void ClearItems() {
			((TransactionLineBase)charge).IsIncludeLinkedTxns().Clear();
		}

		/// <summary>
		/// Appends a blank ExpenseLine, which becomes the last item; for example, with three items
		/// present, the new one sits at index 3 and GetItemCount then returns 4.
		/// </summary>
		public void AddItem() {
			((TransactionLineBase)charge).IsIncludeLinkedTxns().Add(new ExpenseLine());
		}

		/// <summary>
		/// Valid indices for the item accessors run from 0 to this count minus one.
		/// </summary>
		public int GetItemCount() {
			return ((TransactionLineBase)charge).IsIncludeLinkedTxns().Count;
		}

		/// <summary>
		/// Each item getter and setter fetches the element at the index and casts it to
		/// ExpenseLine; a bad index throws from the collection and an element of another type
		/// throws InvalidCastException, neither of them wrapped.
		/// </summary>
		public string GetItemName(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).OwnerHasKey(); }
		public void SetItemName(int expenseLineDetailIdx, string value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetTypeName(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// Reads OwnerLacksValue without a cast, while GetItemNote reads the member of the same
		/// name through the AddModField view.
		/// </summary>
		public string GetItemValue(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).OwnerLacksValue(); }
		public void SetItemValue(int expenseLineDetailIdx, string value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetModTag(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetItemType(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).GetOrdinal(); }
		public void SetItemType(int expenseLineDetailIdx, string value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetEntityTypeName(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// The amount is an int in both directions: it goes unchanged to BuildAt and comes back
		/// from GetFieldName, with no scaling or rounding done here.
		/// </summary>
		public int GetItemAmount(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).GetFieldName(); }
		public void SetItemAmount(int expenseLineDetailIdx, int value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).BuildAt(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetItemCurrency(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).IsForced(); }
		public void SetItemCurrency(int expenseLineDetailIdx, string value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetRequiredVersion(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetItemDescription(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).GetPresence(); }
		public void SetItemDescription(int expenseLineDetailIdx, string value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetExtraTag(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetItemCode(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).IsModified(); }
		public void SetItemCode(int expenseLineDetailIdx, string value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetOtherText(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetItemTag(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).MarkForced(); }
		public void SetItemTag(int expenseLineDetailIdx, string value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetCustomerName(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// The cast to AddModField selects that type's OwnerLacksValue; it matches the uncast read
		/// in GetItemValue only when the member is virtual or not hidden.
		/// </summary>
		public string GetItemNote(int expenseLineDetailIdx) {return ((AddModField)(ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).OwnerLacksValue(); }
		public void SetItemNote(int expenseLineDetailIdx, string value) {
			try {
				((AddModField)(ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetValueText(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetItemLabel(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).MarkModified(); }
		/// <summary>
		/// SetItemNote and SetItemLabel both end in SetValueText, the first through the AddModField
		/// view and this one directly on ExpenseLine.
		/// </summary>
		public void SetItemLabel(int expenseLineDetailIdx, string value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetValueText(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetItemUnit(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).GetSalesTaxCode(); }
		public void SetItemUnit(int expenseLineDetailIdx, string value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetTagPath(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetItemDate(int expenseLineDetailIdx) {return ((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).GetTaxCodeName(); }
		public void SetItemDate(int expenseLineDetailIdx, string value) {
			try {
				((ExpenseLine)((TransactionLineBase)charge).IsIncludeLinkedTxns()[expenseLineDetailIdx]).SetSalesTaxCodeId(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <param name='lineItemListIdx'>The index of the item to be removed.</param>
		public void RemoveRecordAt(int lineItemListIdx) {
			// Removes from the collection returned by GetLineItems, which is separate from the
			// item collection reached through the TransactionLineBase cast.
			charge.GetLineItems().RemoveAt(lineItemListIdx);
		}

		public void ClearRecords() {
			charge.GetLineItems().Clear();
		}

		/// <summary>
		/// Appends a blank StandardLineItem as the last record, addressed afterwards by its
		/// position in GetLineItems.
		/// </summary>
		public void AddRecord() {
			charge.GetLineItems().Add(new StandardLineItem());
		}

		/// <summary>
		/// Valid indices for the record accessors run from 0 to this count minus one.
		/// </summary>
		public int GetRecordCount() {
			return charge.GetLineItems().Count;
		}

		/// <summary>
		/// Record accessors fetch the element from GetLineItems and cast it to StandardLineItem,
		/// some through a further view such as AddModField or OptionalField; a bad index or another
		/// element type throws unwrapped.
		/// </summary>
		public string GetRecordTitle(int lineItemListIdx) {return ((AddModField)(StandardLineItem)charge.GetLineItems()[lineItemListIdx]).OwnerLacksValue(); }
		public void SetRecordTitle(int lineItemListIdx, string value) {
			try {
				((AddModField)(StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetValueText(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordKind(int lineItemListIdx) {return ((OptionalField)(StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetOwner(); }
		/// <summary>
		/// The value goes to GetFieldValue through the OptionalField view; SetRecordOwner calls the
		/// member of the same name without that cast.
		/// </summary>
		public void SetRecordKind(int lineItemListIdx, string value) {
			try {
				((OptionalField)(StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetFieldValue(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordOwner(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetOwner(); }
		public void SetRecordOwner(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetFieldValue(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordLevel(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).OwnerHasId(); }
		public void SetRecordLevel(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetTypeName(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordRegion(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).OwnerHasName(); }
		public void SetRecordRegion(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetModTag(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordChannel(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).OwnerHasKey(); }
		public void SetRecordChannel(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetEntityTypeName(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordSource(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).OwnerLacksValue(); }
		public void SetRecordSource(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetValueText(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordTarget(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetCost(); }
		public void SetRecordTarget(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetCost(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordStatus(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).IsModified(); }
		public void SetRecordStatus(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetRequiredVersion(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordReason(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetCustomerName(); }
		public void SetRecordReason(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetCustomerRef(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordCategory(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetCustomerRef(); }
		public void SetRecordCategory(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetCustomerName(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordPriority(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetOrdinal(); }
		public void SetRecordPriority(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetOtherText(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordDetail(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).MarkModified(); }
		public void SetRecordDetail(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetClassName(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordComment(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).MarkForced(); }
		public void SetRecordComment(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetExtraTag(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordSerial(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).IsForced(); }
		public void SetRecordSerial(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetTagPath(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// The weight is an int passed unchanged to SetBillableStatus and read back from
		/// GetBillableStatus.
		/// </summary>
		public int GetRecordWeight(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetBillableStatus(); }
		public void SetRecordWeight(int lineItemListIdx, int value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetBillableStatus(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordReference(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetPresence(); }
		public void SetRecordReference(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetOverrideAccountRef(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordHash(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetFieldName(); }
		public void SetRecordHash(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetOverrideAccountName(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordVersion(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetItemGroupRef(); }
		public void SetRecordVersion(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetItemGroupName(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetRecordSuffix(int lineItemListIdx) {return ((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).GetItemGroupName(); }
		public void SetRecordSuffix(int lineItemListIdx, string value) {
			try {
				((StandardLineItem)charge.GetLineItems()[lineItemListIdx]).SetItemGroupRef(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// Both this getter and its setter go through the TransactionWithLines view, unlike
		/// GetHeader and SetSecondaryText, which call the uncast members of the same names.
		/// </summary>
		public string GetPrimaryText() {return ((TransactionWithLines)charge).GetXPathText(); }
		public void SetPrimaryText(string value) {
			try {
				((TransactionWithLines)charge).SetMessageSetId(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetSecondaryText() {return charge.QueryDataExt(); }
		public void SetSecondaryText(string value) {
			try {
				charge.SetMessageSetId(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// Without a cast, IsIncludeLinkedTxns yields a string here, unlike the collection that the
		/// TransactionLineBase cast returns for the item methods.
		/// </summary>
		public string GetTertiaryText() {return charge.IsIncludeLinkedTxns(); }
		public void SetTertiaryText(string value) {
			try {
				charge.SetConnectionString(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// Write-only: the value goes to SetConnectionString through the QbConnection view, the
		/// call the constructor made with an empty string.
		/// </summary>
		public void SetQuaternaryText(string value) {
			try {
				((QbConnection)charge).SetConnectionString(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// Read-only, because this wrapper has no setter for it.
		/// </summary>
		public string GetExtraText() {return charge.GetMessageSetId(); }
		public string GetTrailerText() {return charge.GetConnectionMode(); }
		public void SetTrailerText(string value) {
			try {
				// The string is handed to ProcessXmlResponse on the wrapped charge; this wrapper
				// keeps no copy of it.
				charge.ProcessXmlResponse(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// The getter reads GetQbxmlVersion through the QbConnection view, while the setter calls
		/// SetQbxmlVersion on the charge without a cast.
		/// </summary>
		public string GetFooterText() {return ((QbConnection)charge).GetQbxmlVersion(); }
		public void SetFooterText(string value) {
			try {
				charge.SetQbxmlVersion(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// Read-only; through the TransactionWithLines view this call returns a string, as the
		/// uncast call does in GetTertiaryText.
		/// </summary>
		public string GetHeaderText() {return ((TransactionWithLines)charge).IsIncludeLinkedTxns(); }
		public string GetTitleText() {return ((TransactionWithLines)charge).GetXChildCount(); }
		public void SetTitleText(string value) {
			try {
				((TransactionWithLines)charge).BuildGetXml(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public string GetNoteText() {return ((TransactionWithLines)charge).QueryDataExt(); }
		public void SetNoteText(string value) {
			try {
				((TransactionWithLines)charge).SetConnectionString(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/* methods */
		public void CommitChanges() {
			// Like every operation below, this one rethrows a QbException from the wrapped charge
			// as InQBException and lets other exceptions pass unchanged.
			try {
				charge.AddObject();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public void ValidateCharge() {
			try {
				charge.CloseSession();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/// <summary>
		/// Returns the result of Config, reached through the Constants view of the charge, for the
		/// given propId, passed unchanged.
		/// </summary>
		public string ComputeCheckDigit(string propId) {
			try {
				return ((Constants)charge).Config(propId);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public void CheckRequest() {
			// The result of QueryDataExt is discarded, so only its effect on the charge and any
			// exception it throws reach the caller.
			try {
				((QbXmlRequestBase)charge).QueryDataExt();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public void SetCurrencyCode(string value) {
			try {
				// The value is passed straight to SendGet; nothing is stored in this wrapper.
				charge.SendGet(value);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public void ResetState() {
			try {
				charge.EstablishSession();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public void SetKeyValue(string headerName, string headerValue) {
			try {
				// Both strings go unchanged to SetCustomField in the same order, name first and
				// value second.
				charge.SetCustomField(headerName,headerValue);
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		public void ReleaseHold() {
			try {
				charge.ModifyObject();
			}
			catch (QbException ex) {
				throw new InQBException(ex);
			}
		}
		/* events */
		public virtual void OnErrorInfo(int StatusCode, string Description) { 
			// With no sink the event is dropped without notice; the methods are virtual, so a
			// subclass can override them to handle events without a sink.
			if (eventSink != null) { 
				eventSink.Error(StatusCode, Description); 
			} 
		}
		public virtual void OnDataReceived(byte[] Request, string RequestType, string Version, string Id, bool[] Valid) { 
			if (eventSink != null) { 
				// Valid is passed as the same array object, so any element the sink writes is
				// visible to the code that raised the event.
				eventSink.SSLServerAuthentication(Request, RequestType, Version, Id, Valid); 
			} 
		}
		public virtual void OnTrace(string Response) { 
			if (eventSink != null) { 
				// Like the other On methods, this one forwards its arguments unchanged and in
				// order to a sink method with a different name.
				eventSink.SSLStatus(Response); 
			} 
		}
		public virtual void OnMessage(string ResponseXML) { 
			if (eventSink != null) { 
				eventSink.Status(ResponseXML); 
			} 
		}
		public virtual void OnProgress(int ErrorCode, string Message) { 
			if (eventSink != null) { 
				eventSink.Warning(ErrorCode, Message); 
			} 
		}
	}
}
