using System;
using System.Windows.Forms;
using System.Runtime.Serialization;
using QbXml.Transactions;
using nsoftware.IPWorks;
using nsoftware.IPWorksSSL;

namespace nsoftware.InQB {
/// <summary>
/// Wraps a VendorCreditEntry and passes itself in twice as host and settings. Each setter wraps
/// engine errors in InQBException; getters and list edits do not.
/// </summary>
public class EVendorCredit : QbXml.Transactions.VendorCreditComponentBase, QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, IDisposable {
	public EVendorCredit() : this(null) { }
	private QbXml.Transactions.VendorCreditEntry entry = null;
	private IEVendorCreditEvents events = null;
	public EVendorCredit(IEVendorCreditEvents events) {
		this.events = events;
		// A QbException during default setup is swallowed, so the instance builds with only the
		// settings applied before the failing call.
		try {
			this.entry = new QbXml.Transactions.VendorCreditEntry(this, this);
			this.entry.SetMessageSetId("");
			this.entry.SetConnectionString("");
			// The same entry is set through several base-class views; each cast picks the base
			// member of that name, so the casts must stay as written.
			this.entry.SetIncludeLinkedTxns(false);
			((QbXml.Transactions.TransactionWithLines) this.entry).SetMessageSetId((string) (""));
			((QbXml.Transactions.QbConnection) this.entry).SetConnectionString("");
			this.entry.SetRequestMode(0);
			((QbXml.Transactions.TransactionWithLines) this.entry).BuildGetXml("");
			((QbXml.Transactions.TransactionWithLines) this.entry).SetConnectionString("");
			this.entry.NotifyStatusText("");
			this.entry.BuildGetXml("");
		} catch (QbXml.Transactions.QbException e) { } 
	}
	/// <summary>
	/// Nulling the field makes a second Dispose a no-op; any other member called afterwards
	/// dereferences null.
	/// </summary>
	public void Dispose() {
		if (entry != null) {
			entry.Dispose();
			entry = null;
		}
	}
	public string GetLastError() {
		string ret = this.entry.GetXElement();
		return (ret);
	}
	public string GetErrorDetail() {
		string ret = ((QbXml.Transactions.VendorTransactionBase) this.entry).QueryDataExt();
		return (ret);
	}
	public void set_ExpenseTxnId(string value) {
		try {
			this.entry.SetMessageSetId(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string GetStatus() {
		string ret = this.entry.IsIncludeLinkedTxns();
		return (ret);
	}
	public void set_Memo(string value) {
		try {
			this.entry.SetConnectionString(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Index errors from the line list reach the caller unwrapped, because there is no try block
	/// here.
	/// </summary>
	public void RemoveItem(int expenseLineDetailIndex) {
		((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns().RemoveAt(expenseLineDetailIndex);
	}
	public void ClearItems() {
		((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns().Clear();
	}
	/// <summary>
	/// Adds an ExpenseLine, which keeps the ExpenseLine casts in the indexed accessors below valid
	/// for rows added here.
	/// </summary>
	public void AddItem() {
		((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns().Add(new QbXml.Transactions.ExpenseLine());
	}
	/// <summary>
	/// Valid indexes for the expense-line accessors run from 0 to this count minus 1.
	/// </summary>
	public int GetItemCount() {
		int ret = ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns().Count;
		return (ret);
	}
	/// <summary>
	/// Every expense-line accessor casts the list element to ExpenseLine; an element of another
	/// type throws InvalidCastException.
	/// </summary>
	public string get_ExpenseLineDetailCustomerAcctNumbers(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).OwnerHasKey();
		return (ret);
	}
	public void set_ExpenseLineDetailCustomerAcctNumbers(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).SetTypeName(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ExpenseLineDetailCustomerTxnIds(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).OwnerLacksValue();
		return (ret);
	}
	public void set_ExpenseLineDetailCustomerTxnIds(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).SetModTag(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ExpenseLineDetailDesc(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).GetOrdinal();
		return (ret);
	}
	public void set_ExpenseLineDetailDesc(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).SetEntityTypeName(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public int get_ExpenseLineDetailIncremented(int expenseLineDetailIndex) {
		int ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).GetFieldName();
		return (ret);
	}
	public void set_ExpenseLineDetailIncremented(int expenseLineDetailIndex, int value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).BuildAt(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ExpenseLineDetailPONumbers(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).IsForced();
		return (ret);
	}
	public void set_ExpenseLineDetailPONumbers(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).SetRequiredVersion(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ExpenseLineDetailPOTxnIds(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).GetPresence();
		return (ret);
	}
	public void set_ExpenseLineDetailPOTxnIds(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).SetExtraTag(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ExpenseLineDetailProjects(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).IsModified();
		return (ret);
	}
	public void set_ExpenseLineDetailProjects(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).SetOtherText(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ExpenseLineDetailSalesReceiptTxnIds(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).MarkForced();
		return (ret);
	}
	public void set_ExpenseLineDetailSalesReceiptTxnIds(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).SetCustomerName(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Reads through the AddModField view of the line, which selects that base's member rather than
	/// the ExpenseLine one.
	/// </summary>
	public string get_ExpenseLineAccounts(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.AddModField) ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex])).OwnerLacksValue();
		return (ret);
	}
	public void set_ExpenseLineAccounts(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.AddModField) ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex])).SetValueText(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ExpenseLineClasses(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).MarkModified();
		return (ret);
	}
	/// <summary>
	/// Calls ExpenseLine's own SetValueText, unlike set_ExpenseLineAccounts, which goes through the
	/// AddModField view.
	/// </summary>
	public void set_ExpenseLineClasses(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).SetValueText(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ExpenseLineCustomers(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).GetSalesTaxCode();
		return (ret);
	}
	public void set_ExpenseLineCustomers(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).SetTagPath(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ExpenseLineItems(int expenseLineDetailIndex) {
		string ret = ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).GetTaxCodeName();
		return (ret);
	}
	public void set_ExpenseLineItems(int expenseLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) this.entry).IsIncludeLinkedTxns()[expenseLineDetailIndex]).SetSalesTaxCodeId(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Reads through the TransactionQuery view of the entry, which returns a bool here.
	/// </summary>
	public bool GetIsValid() {
		bool ret = ((QbXml.Transactions.TransactionQuery) this.entry).IsIncludeLinkedTxns();
		return (ret);
	}
	public void set_LocationRef(bool value) {
		try {
			this.entry.SetIncludeLinkedTxns(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Not wrapped, so an out-of-range index throws the list's own exception.
	/// </summary>
	public void RemoveItemLineDetail(int itemLineDetailIndex) {
		this.entry.GetLineItems().RemoveAt(itemLineDetailIndex);
	}
	public void RemoveAllItemLineDetails() {
		this.entry.GetLineItems().Clear();
	}
	/// <summary>
	/// Adds a StandardLineItem, which keeps the StandardLineItem casts in the item-line accessors
	/// valid for rows added here.
	/// </summary>
	public void AddItemLineDetail() {
		this.entry.GetLineItems().Add(new QbXml.Transactions.StandardLineItem());
	}
	/// <summary>
	/// Valid item-line indexes run from 0 to this count minus 1.
	/// </summary>
	public int get_ItemLineDetailCount() {
		int ret = this.entry.GetLineItems().Count;
		return (ret);
	}
	/// <summary>
	/// Reads through the AddModField view, which selects that base's member rather than the
	/// StandardLineItem one.
	/// </summary>
	public string get_ItemLinePOs(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.AddModField) ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex])).OwnerLacksValue();
		return (ret);
	}
	public void set_ItemLinePOs(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.AddModField) ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex])).SetValueText(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Reads through the OptionalField view; the setter below stores its value through
	/// GetFieldValue on the same view.
	/// </summary>
	public string get_ItemLineOptionalValue(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.OptionalField) ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex])).GetOwner();
		return (ret);
	}
	public void set_ItemLineOptionalValue(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.OptionalField) ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex])).GetFieldValue(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Same members as the OptionalField pair above, but reached through the StandardLineItem view.
	/// </summary>
	public string get_ItemLineClasses(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetOwner();
		return (ret);
	}
	public void set_ItemLineClasses(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetFieldValue(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineCustomers(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).OwnerHasId();
		return (ret);
	}
	public void set_ItemLineCustomers(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetTypeName(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineDesc(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).OwnerHasName();
		return (ret);
	}
	public void set_ItemLineDesc(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetModTag(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineItems(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).OwnerHasKey();
		return (ret);
	}
	public void set_ItemLineItems(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetEntityTypeName(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLinePOIds(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).OwnerLacksValue();
		return (ret);
	}
	public void set_ItemLinePOIds(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetValueText(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineProjects(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetCost();
		return (ret);
	}
	public void set_ItemLineProjects(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetCost(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineRateOrigs(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).IsModified();
		return (ret);
	}
	public void set_ItemLineRateOrigs(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetRequiredVersion(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineSer(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetCustomerName();
		return (ret);
	}
	public void set_ItemLineSer(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetCustomerRef(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLinePrices(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetCustomerRef();
		return (ret);
	}
	public void set_ItemLinePrices(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetCustomerName(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineQtys(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetOrdinal();
		return (ret);
	}
	public void set_ItemLineQtys(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetOtherText(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineRates(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).MarkModified();
		return (ret);
	}
	public void set_ItemLineRates(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetClassName(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineSalesRepRefs(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).MarkForced();
		return (ret);
	}
	public void set_ItemLineSalesRepRefs(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetExtraTag(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineUOMs(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).IsForced();
		return (ret);
	}
	public void set_ItemLineUOMs(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetTagPath(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public int get_ItemLineUpdated(int itemLineDetailIndex) {
		int ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetBillableStatus();
		return (ret);
	}
	public void set_ItemLineUpdated(int itemLineDetailIndex, int value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetBillableStatus(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineAmounts(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetPresence();
		return (ret);
	}
	public void set_ItemLineAmounts(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetOverrideAccountRef(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineClosed(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetFieldName();
		return (ret);
	}
	public void set_ItemLineClosed(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetOverrideAccountName(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineTaxCodes(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetItemGroupRef();
		return (ret);
	}
	public void set_ItemLineTaxCodes(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetItemGroupName(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_ItemLineTaxInclAmounts(int itemLineDetailIndex) {
		string ret = ((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).GetItemGroupName();
		return (ret);
	}
	public void set_ItemLineTaxInclAmounts(int itemLineDetailIndex, string value) {
		try {
			((QbXml.Transactions.StandardLineItem) this.entry.GetLineItems()[itemLineDetailIndex]).SetItemGroupRef(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Linked transactions are read-only here: there are getters for them but no add, remove or
	/// set.
	/// </summary>
	public int get_LinkedTxnCount() {
		int ret = this.entry.QueryDataExt().Count;
		return (ret);
	}
	/// <summary>
	/// Each linked-transaction getter casts its element to LinkedTransaction; an element of
	/// another type throws InvalidCastException.
	/// </summary>
	public string get_LinkedTxnCreateDates(int linkedTxnIndex) {
		string ret = ((QbXml.Transactions.LinkedTransaction) this.entry.QueryDataExt()[linkedTxnIndex]).MarkForced();
		return (ret);
	}
	public string get_LinkedTxnCreateTimes(int linkedTxnIndex) {
		string ret = ((QbXml.Transactions.LinkedTransaction) this.entry.QueryDataExt()[linkedTxnIndex]).GetOrdinal();
		return (ret);
	}
	public string get_LinkedTxnLinkTypes(int linkedTxnIndex) {
		string ret = ((QbXml.Transactions.LinkedTransaction) this.entry.QueryDataExt()[linkedTxnIndex]).IsModified();
		return (ret);
	}
	public string get_LinkedTxnModifyDates(int linkedTxnIndex) {
		string ret = ((QbXml.Transactions.LinkedTransaction) this.entry.QueryDataExt()[linkedTxnIndex]).MarkModified();
		return (ret);
	}
	public string get_LinkedTxnModifyTimes(int linkedTxnIndex) {
		string ret = ((QbXml.Transactions.LinkedTransaction) this.entry.QueryDataExt()[linkedTxnIndex]).OwnerHasKey();
		return (ret);
	}
	public string get_LinkedTxnTxnIds(int linkedTxnIndex) {
		string ret = ((QbXml.Transactions.LinkedTransaction) this.entry.QueryDataExt()[linkedTxnIndex]).OwnerLacksValue();
		return (ret);
	}
	/// <summary>
	/// Reads through the TransactionWithLines view; get_TxnType calls the member of the same name
	/// without a cast.
	/// </summary>
	public string get_EntityValue() {
		string ret = ((QbXml.Transactions.TransactionWithLines) this.entry).GetXPathText();
		return (ret);
	}
	public void set_EntityValue(string value) {
		try {
			((QbXml.Transactions.TransactionWithLines) this.entry).SetMessageSetId(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public void set_RegionCode(string value) {
		try {
			((QbXml.Transactions.QbConnection) this.entry).SetConnectionString(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_TransactionLocationType() {
		string ret = this.entry.GetMessageSetId();
		return (ret);
	}
	public string get_CurrencyISOCode() {
		string ret = this.entry.GetConnectionMode();
		return (ret);
	}
	public void set_CurrencyISOCode(string value) {
		try {
			this.entry.ProcessXmlResponse(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_RegionCode() {
		string ret = ((QbXml.Transactions.QbConnection) this.entry).GetQbxmlVersion();
		return (ret);
	}
	public void set_CurrencyRegionCode(string value) {
		try {
			this.entry.SetQbxmlVersion(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_VendorName() {
		string ret = ((QbXml.Transactions.TransactionWithLines) this.entry).IsIncludeLinkedTxns();
		return (ret);
	}
	public string get_BillAddrType() {
		string ret = ((QbXml.Transactions.TransactionWithLines) this.entry).GetXChildCount();
		return (ret);
	}
	public void set_BillAddrType(string value) {
		try {
			((QbXml.Transactions.TransactionWithLines) this.entry).BuildGetXml(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_EntityID() {
		string ret = ((QbXml.Transactions.TransactionWithLines) this.entry).QueryDataExt();
		return (ret);
	}
	public void set_EntityID(string value) {
		try {
			((QbXml.Transactions.TransactionWithLines) this.entry).SetConnectionString(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_TaxLineAmountTaxCodeTypes() {
		string ret = this.entry.GetXChildCount();
		return (ret);
	}
	public void set_TaxLineAmountTaxCodeTypes(string value) {
		try {
			this.entry.NotifyStatusText(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public string get_TxnType() {
		string ret = this.entry.GetXPathText();
		return (ret);
	}
	public void set_TxnType(string value) {
		try {
			this.entry.BuildGetXml(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Calls AddObject on the entry; engine failures arrive as InQBException.
	/// </summary>
	public void Update() {
		try {
			entry.AddObject();
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public void GetCreditCardResponse() {
		try {
			entry.CloseSession();
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Looks the value up through the Constants view of the entry.
	/// </summary>
	public string GetFaultMessage(string value) {
		try {
			return ((QbXml.Transactions.Constants) this.entry).Config(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Only the side effect of the QueryDataExt call matters here; its result is not used.
	/// </summary>
	public void Read() {
		try {
			((QbXml.Transactions.QbXmlRequestBase) this.entry).QueryDataExt();
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public void RemoveCharge(string value) {
		try {
			this.entry.SendGet(value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public void RefreshIntuitToken() {
		try {
			entry.EstablishSession();
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	public void AddCharge(string name, string value) {
		try {
			this.entry.SetCustomField(name, value);
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Calls ModifyObject on the entry.
	/// </summary>
	public void Create() {
		try {
			entry.ModifyObject();
		} catch (QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Every forwarder drops the event when no listener was given.
	/// </summary>
	public virtual void OnItemEvent(int errorCode, string errorDescription) {
		if (this.events != null) {
			this.events.Error(errorCode, errorDescription);
		}
	}
	/// <summary>
	/// cancelAPIExecution is an in/out flag array; the listener may set it, and the engine reads it
	/// after this returns.
	/// </summary>
	public virtual void OnDataEvent(byte[] logData, string serviceProviderID, string applicationID, string method, bool[] cancelAPIExecution) {
		if (this.events != null) {
			this.events.SSLServerAuthentication(logData, serviceProviderID, applicationID, method, cancelAPIExecution);
		}
	}
	public virtual void OnStatusEvent(string processStatus) {
		if (this.events != null) {
			this.events.SSLStatus(processStatus);
		}
	}
	public virtual void OnErrorEvent(string moreData) {
		if (this.events != null) {
			this.events.Status(moreData);
		}
	}
	public virtual void OnProgressEvent(int responseID, string processStatus) {
		if (this.events != null) {
			this.events.Warning(responseID, processStatus);
		}
	}
}
}
